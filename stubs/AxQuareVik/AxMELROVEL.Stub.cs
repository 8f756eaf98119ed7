// Stand-in, off Windows only: activates AxMELROVEL over the stand-in engine (StubEngine.cs),
// because Mono's AxHost hosts no ActiveX control. The real control is created as before on Windows.
namespace AxQuareVik
{
    using System.Reflection;
    using System.Windows.Forms;

    public partial class AxMELROVEL
    {
        private static readonly FieldInfo instanceField = typeof(AxHost).GetField("instance", BindingFlags.NonPublic | BindingFlags.Instance);

        // Mono's own CreateHandle then calls AttachInterfaces with the stand-in engine and makes a real window.
        protected override void CreateHandle()
        {
            typeof(AxHost).GetField("runningOnWindows", BindingFlags.NonPublic | BindingFlags.Static).SetValue(null, true);
            if (instanceField.GetValue(this) == null)
            {
                instanceField.SetValue(this, new StubEngineProxy(new StubEngine(this)).GetTransparentProxy());
            }
            base.CreateHandle();
            // The wrapper's CreateSink would make a ConnectionPointCookie, whose finalizer throws
            // under Mono and ends the program; the sink is made here without the connection.
            if (eventMulticaster == null)
            {
                eventMulticaster = new AxMELROVELEventMulticaster(this);
            }
        }

        // AxHost's Dispose calls Marshal.ReleaseComObject on the instance, which is no COM object here.
        protected override void Dispose(bool disposing)
        {
            instanceField.SetValue(this, null);
            base.Dispose(disposing);
        }

        // The control's own mouse events reach the sink as the engine fires them.
        protected override void OnMouseDown(MouseEventArgs e)
        {
            base.OnMouseDown(e);
            if (eventMulticaster != null)
            {
                eventMulticaster.MouseDown(EngineButton(e.Button), EngineShift(), e.X, e.Y);
            }
        }

        protected override void OnMouseMove(MouseEventArgs e)
        {
            base.OnMouseMove(e);
            if (eventMulticaster != null)
            {
                eventMulticaster.MouseMove(EngineButton(e.Button), EngineShift(), e.X, e.Y);
            }
        }

        protected override void OnMouseUp(MouseEventArgs e)
        {
            base.OnMouseUp(e);
            if (eventMulticaster != null)
            {
                eventMulticaster.MouseUp(EngineButton(e.Button), EngineShift(), e.X, e.Y);
            }
        }

        private static short EngineButton(MouseButtons buttons)
        {
            return (short)(((buttons & MouseButtons.Left) != 0 ? 1 : 0) | ((buttons & MouseButtons.Right) != 0 ? 2 : 0) | ((buttons & MouseButtons.Middle) != 0 ? 4 : 0));
        }

        private static short EngineShift()
        {
            Keys keys = Control.ModifierKeys;
            return (short)(((keys & Keys.Shift) != 0 ? 1 : 0) | ((keys & Keys.Control) != 0 ? 2 : 0) | ((keys & Keys.Alt) != 0 ? 4 : 0));
        }
    }
}
