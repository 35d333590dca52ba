using System.CodeDom.Compiler;
using System.ComponentModel;
using Microsoft.VisualBasic;

namespace ConsoleApplication1.My
{
    /// <summary>
    /// The My module that Visual Basic's compiler makes for a Visual Basic project; a C# project
    /// has to hold it itself. Module1 reaches the application through it.
    /// </summary>
    [EditorBrowsable(EditorBrowsableState.Never), GeneratedCode("MyTemplate", "8.0.0.0"), HideModuleName]
    internal static class MyProject
    {
        private static MyApplication application;

        internal static MyApplication Application
        {
            get
            {
                if (application == null)
                {
                    application = new MyApplication();
                }
                return application;
            }
        }
    }
}
