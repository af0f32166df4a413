/*
 * Application-wide message filter registered by global.AddMousewheelCapture. A wheel turn goes to
 * the scrollable container under the mouse pointer instead of the focused control, so the pages
 * scroll where the pointer is and a focused list field does not change its value.
 */
using System.Drawing;
using System.Windows.Forms;

namespace TALDERA
{
    public class GlobalMouseHandler : IMessageFilter
    {
        private const int WM_MOUSEWHEEL = 0x020A;

        public bool PreFilterMessage(ref Message m)
        {
            if (m.Msg != WM_MOUSEWHEEL) return false;

            Point pt = Cursor.Position;
            for (int i = Application.OpenForms.Count - 1; i >= 0; i--)
            {
                Form f = Application.OpenForms[i];
                if (!f.Visible || !f.Bounds.Contains(pt)) continue;

                // Deepest visible child under the pointer, then the nearest ancestor that scrolls.
                Control ctl = f;
                Control child = ctl.GetChildAtPoint(ctl.PointToClient(pt), GetChildAtPointSkip.Invisible);
                while (child != null)
                {
                    ctl = child;
                    child = ctl.GetChildAtPoint(ctl.PointToClient(pt), GetChildAtPointSkip.Invisible);
                }
                while (ctl != null && !(ctl is ScrollableControl && ((ScrollableControl)ctl).AutoScroll)) ctl = ctl.Parent;
                if (ctl == null) return false;

                ScrollableControl sc = (ScrollableControl)ctl;
                int delta = (short)(((long)m.WParam >> 16) & 0xFFFF);
                Point pos = sc.AutoScrollPosition;
                sc.AutoScrollPosition = new Point(-pos.X, -pos.Y - delta);
                return true;
            }
            return false;
        }
    }
}
