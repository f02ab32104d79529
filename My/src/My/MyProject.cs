/*
 * Keeps one Microsoft.VisualBasic Computer instance, built once with the class, behind a read-only
 * property; response.Request checks its Network.IsAvailable before each request.
 */
namespace My
{
    
    
    [global::System.ComponentModel.EditorBrowsableAttribute(global::System.ComponentModel.EditorBrowsableState.Advanced)]
    internal static class MyProject
    {
        
        private static readonly global::Microsoft.VisualBasic.Devices.Computer computer = new global::Microsoft.VisualBasic.Devices.Computer();
        
        internal static global::Microsoft.VisualBasic.Devices.Computer Computer
        {
            get
            {
                return computer;
            }
        }
    }
}
