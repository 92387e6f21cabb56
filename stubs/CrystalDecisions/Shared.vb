' Stand-in for the Crystal Reports shared types (namespace CrystalDecisions.Shared): export options.
Namespace [Shared]

    ''' <summary>
    ''' Numbered from zero; in Crystal Reports PortableDocFormat is 5.
    ''' </summary>
    Public Enum ExportFormatType
        PortableDocFormat
        Excel
        WordForWindows
        RichText
        HTML32
        HTML40
    End Enum

    Public Enum ExportDestinationType
        DiskFile
    End Enum

    Public Class ExportOptions
        Public Property ExportFormatType As ExportFormatType
        Public Property ExportDestinationType As ExportDestinationType
        Public Property ExportDestinationOptions As Object
    End Class

    Public Class DiskFileDestinationOptions
        Public Property DiskFileName As String = ""
    End Class

End Namespace
