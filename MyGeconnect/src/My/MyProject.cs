namespace MyGeconnect.My
{
    /// <summary>
    ///   The My object Module1.cs reaches as My.MyProject.Computer.
    /// </summary>
    internal static class MyProject
    {
        private static readonly MyComputer computer = new MyComputer();

        internal static MyComputer Computer
        {
            get
            {
                return computer;
            }
        }
    }
}
