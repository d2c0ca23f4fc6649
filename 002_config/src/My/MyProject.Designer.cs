namespace config.My {

    // The My module that Visual Basic would generate: the parts of it that Module1 calls.
    [global::Microsoft.VisualBasic.HideModuleName()]
    internal static class MyProject {

        private static readonly MyComputer computer = new MyComputer();

        internal static MyComputer Computer {
            get { return computer; }
        }
    }
}
