using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;



namespace MyGeconnect.My
{

	
		[Microsoft.VisualBasic.HideModuleName()]
		[Microsoft.VisualBasic.CompilerServices.StandardModule()]
		[System.Diagnostics.DebuggerNonUserCode()]
		sealed class MySettingsProperty
		{
			
			[System.ComponentModel.Design.HelpKeyword("My.Settings")]
			internal static MySettings Settings
			{
				get
				{
					return (MySettings) MySettings.Default;
				}
			}
		}
}
