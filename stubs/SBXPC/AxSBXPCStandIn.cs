// Puts a managed SBXPC stand-in under the project's AxSBXPC wrapper where there is no COM (Mono):
// AxHost's own "instance" field gets the stand-in and the wrapper's AttachInterfaces binds it, so
// every wrapper call reaches the stand-in. The window parts of the ActiveX are skipped.
using System;
using System.Reflection;
using System.Windows.Forms;

namespace SBXPCStandIn
{
    public class AxSBXPCStandIn : AxSBXPCLib.AxSBXPC
    {
        private static readonly FieldInfo instance = typeof(AxHost).GetField("instance", BindingFlags.Instance | BindingFlags.NonPublic);

        public AxSBXPCStandIn(SBXPCLib._DSBXPC control)
        {
            instance.SetValue(this, control);
            AttachInterfaces();
        }

        protected override void CreateHandle() { }
        protected override void OnHandleCreated(EventArgs e) { }
        protected override void SetVisibleCore(bool value) { }

        protected override void Dispose(bool disposing)
        {
            instance.SetValue(this, null);
            base.Dispose(disposing);
        }
    }
}
