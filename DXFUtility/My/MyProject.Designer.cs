#pragma warning disable 1591

namespace DXFUtility.My {
    
    /// <remarks>
    /// My namespace root: hands out the project's MyComputer
    /// </remarks>
    [global::System.ComponentModel.EditorBrowsableAttribute(global::System.ComponentModel.EditorBrowsableState.Never)]
    [global::System.CodeDom.Compiler.GeneratedCodeAttribute("MyTemplate", "8.0.0.0")]
    internal static class MyProject {
        
        private static readonly MyComputer computer = new MyComputer();
        
        internal static MyComputer Computer {
            get {
                return computer;
            }
        }
    }
}

#pragma warning restore 1591
