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

        // Mono's AxHost throws here; a key pressed in the control goes first to the form's shortcuts,
        // as for any control.
        public override bool PreProcessMessage(ref Message msg)
        {
            if (msg.Msg == 0x100 || msg.Msg == 0x104)
            {
                return ProcessCmdKey(ref msg, (Keys)msg.WParam.ToInt32() | Control.ModifierKeys);
            }
            return false;
        }

        // Mono's AxHost throws from these two as well: a control in place takes every character,
        // and the engine's control has no mnemonics.
        protected override bool IsInputChar(char charCode)
        {
            return true;
        }

        protected override bool ProcessMnemonic(char charCode)
        {
            return false;
        }

        // Mono's AxHost hands every window message to DefWndProc only; the engine's control fires
        // its mouse events from its own mouse messages (a double click's second press is a press),
        // as here: button 1 left, 2 right, 4 middle (those held, for a move); shift 1 Shift,
        // 2 Ctrl, 4 Alt; x and y in pixels of the control.
        protected override void WndProc(ref Message m)
        {
            if (eventMulticaster != null && m.Msg >= 0x200 && m.Msg <= 0x209)
            {
                int keys = m.WParam.ToInt32();
                long position = m.LParam.ToInt64();
                int x = (short)(position & 0xFFFF);
                int y = (short)((position >> 16) & 0xFFFF);
                short shift = (short)(((keys & 4) != 0 ? 1 : 0) | ((keys & 8) != 0 ? 2 : 0) | ((Control.ModifierKeys & Keys.Alt) != 0 ? 4 : 0));
                short button = (short)(1 << ((m.Msg - 0x201) / 3));
                switch (m.Msg)
                {
                    case 0x200:
                        eventMulticaster.MouseMove((short)((keys & 1) | (keys & 2) | ((keys & 0x10) != 0 ? 4 : 0)), shift, x, y);
                        break;
                    case 0x201:
                    case 0x203:
                    case 0x204:
                    case 0x206:
                    case 0x207:
                    case 0x209:
                        // A click gives the control the focus, as an ActiveX control in place takes it.
                        Focus();
                        eventMulticaster.MouseDown(button, shift, x, y);
                        break;
                    case 0x202:
                    case 0x205:
                    case 0x208:
                        eventMulticaster.MouseUp(button, shift, x, y);
                        break;
                }
            }
            // The window's new place and size (WM_WINDOWPOSCHANGED) reach the control's bounds.
            if (m.Msg == 0x47)
            {
                UpdateBounds();
            }
            base.WndProc(ref m);
        }
    }
}
