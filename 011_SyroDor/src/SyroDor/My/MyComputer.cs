/*
 * Supplies a computer object derived from the Visual Basic Devices.Computer class. Its empty
 * constructor is hidden from the debugger and from editor browsing, and leaves all behaviour to
 * the base class.
 */
#pragma warning disable 1591

namespace SyroDor.My {
    
    [global::System.CodeDom.Compiler.GeneratedCodeAttribute("MyTemplate", "10.0.0.0")]
    [global::System.ComponentModel.EditorBrowsableAttribute(global::System.ComponentModel.EditorBrowsableState.Never)]
    internal class MyComputer : global::Microsoft.VisualBasic.Devices.Computer {
        
        [global::System.Diagnostics.DebuggerHiddenAttribute()]
        [global::System.ComponentModel.EditorBrowsableAttribute(global::System.ComponentModel.EditorBrowsableState.Never)]
        public MyComputer() {
        }
        
    }
}
