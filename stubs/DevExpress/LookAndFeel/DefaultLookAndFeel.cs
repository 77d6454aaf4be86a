// Stand-in for DevExpress.LookAndFeel.DefaultLookAndFeel (DevExpress.Utils): the component
// that holds the application-wide look settings (UserLookAndFeel.Default).
using System.ComponentModel;

namespace DevExpress.LookAndFeel
{
    public class DefaultLookAndFeel : Component
    {
        public DefaultLookAndFeel() { }
        public DefaultLookAndFeel(IContainer container) { container?.Add(this); }
        public UserLookAndFeel LookAndFeel { get { return UserLookAndFeel.Default; } }
    }
}
