/*
 * Generic contract tying a bar item to a settable command-aware control, where the control must be
 * a class and command ids must be value types.
 */
using DevExpress.ZenmeRix.Controls.Utils.Commands;

namespace DevExpress.ZenmeRix.Controls.XtraBars.Commands {
    public interface IControlCommandBarItem<TControl, TCommandId>
        where TControl : class, ICommandAwareControl<TCommandId>
        where TCommandId : struct
    {
        TControl Control { get; set; }
	}

}
