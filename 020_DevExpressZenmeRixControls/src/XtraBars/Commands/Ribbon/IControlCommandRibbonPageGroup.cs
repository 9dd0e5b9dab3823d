/*
 * Ribbon page group counterpart of the command bar item contract. It exposes a settable Control,
 * restricted to classes aware of commands whose ids are value types.
 */
using DevExpress.ZenmeRix.Controls.Utils.Commands;

namespace DevExpress.ZenmeRix.Controls.XtraBars.Commands.Ribbon {
    using RibbonPageGroup = DevExpress.ZenmeRix.Controls.XtraBars.Ribbon.RibbonPageGroup;

    public interface IControlCommandRibbonPageGroup<TControl, TCommandId>
        where TControl : class, ICommandAwareControl<TCommandId>
        where TCommandId : struct
    {
        TControl Control { get; set; }
    }

}
