/*
 * Creates and caches the wrappers for host command bars and controls. It holds the DTE2 automation
 * object and its CommandBars collection between Initialize and ShutDown. GetControl and GetBar
 * first look up an existing wrapper by the host object's InstanceId and create one only when none
 * is found. CreateControl picks the wrapper class from the control type. Positions given by
 * callers are 0-based and shifted to the host's 1-based ones.
 */
namespace DevExpress.SolriNex.Menus
{
    using EnvDTE;
    using EnvDTE80;
    using Microsoft.VisualStudio.CommandBars;
    using System;

    public class MenuManager10 : MenuManager
    {
        private DTE2 _DTE;
        private CommandBars _CommandBars;
        private MenuBars _Bars;

        protected override void Initialize(EnvDTE.DTE applicationObject)
        {
            if (applicationObject == null)
            {
                throw new ArgumentNullException("applicationObject");
            }
            // The automation object must also implement DTE2, or this cast throws
            // InvalidCastException.
            _DTE = (DTE2)applicationObject;
            _CommandBars = (CommandBars)applicationObject.CommandBars;
        }

        protected override void ShutDown()
        {
            // Base shutdown runs first, while the host references are still set.
            base.ShutDown();
            _CommandBars = null;
            _Bars = null;
            _DTE = null;
        }

        internal CommandBars CommandBars { get { return _CommandBars; } }
        internal DTE2 DTE { get { return _DTE; } }

        /// <summary>
        /// Wraps a host control by its type: buttons, dropdown and combo boxes, and the popup kinds
        /// each get their own class. Any other type gets the plain MenuControl10 wrapper.
        /// </summary>
        public override IMenuControl CreateControl(object ctrl)
        {
            if (ctrl == null)
            {
                throw new ArgumentNullException("ctrl");
            }
            CommandBarControl control = ctrl as CommandBarControl;
            if (control == null)
            {
                throw new ArgumentException("ctrl must implement Microsoft.VisualStudio.CommandBars.CommandBarControl", "ctrl");
            }
            switch (control.Type)
            {
                case MsoControlType.msoControlButton:
                    return new MenuButton10((CommandBarButton) control);

                case MsoControlType.msoControlDropdown:
                case MsoControlType.msoControlComboBox:
                    return new MenuComboBox10((CommandBarComboBox) control);

                case MsoControlType.msoControlPopup:
                case MsoControlType.msoControlGraphicPopup:
                case MsoControlType.msoControlButtonPopup:
                case MsoControlType.msoControlSplitButtonPopup:
                case MsoControlType.msoControlSplitButtonMRUPopup:
                    return new MenuPopup10((CommandBarPopup) control);
            }
            return new MenuControl10(control);
        }

        /// <summary>
        /// The bar must be a MenuBar10, since its host bar is read through that cast; index 0
        /// places the new control at host position 1.
        /// </summary>
        public override IMenuControl CreateControlForCommand(Command command, MenuBar bar, int index)
        {
            index++;
            return this.GetControl(command.AddControl(((MenuBar10) bar).Bar, index));
        }

        public override MenuBar GetBar(object bar)
        {
            if (bar == null)
            {
                throw new ArgumentNullException("bar");
            }
            CommandBar bar2 = bar as CommandBar;
            if (bar2 == null)
            {
                throw new ArgumentException("bar must implement Microsoft.VisualStudio.CommandBars.CommandBar", "bar");
            }
            // A wrapper already known by this InstanceId is reused, so a host bar reached twice
            // yields the same object.
            MenuBar bar3 = base.FindObject(bar2.InstanceId) as MenuBar;
            if (bar3 == null)
            {
                bar3 = new MenuBar10(bar2);
            }
            return bar3;
        }

        public override IMenuControl GetControl(object ctrl)
        {
            if (ctrl == null)
            {
                throw new ArgumentNullException("ctrl");
            }
            CommandBarControl control = ctrl as CommandBarControl;
            if (control == null)
            {
                throw new ArgumentException("ctrl must implement Microsoft.VisualStudio.CommandBars.CommandBarControl", "ctrl");
            }
            // Same lookup as GetBar: an existing wrapper is found by InstanceId, and only an
            // unknown control reaches CreateControl.
            IMenuControl control2 = base.FindObject(control.InstanceId) as MenuControl;
            if (control2 == null)
            {
                control2 = this.CreateControl(control);
            }
            return control2;
        }

        /// <summary>
        /// Forgets a wrapper, so that the control it wrapped gets a new one when it is met again.
        /// </summary>
        internal void RemoveTheObject(MenuObject menuObject)
        {
            RemoveObject(menuObject);
        }

        public override MenuBarFinder GetMenuBarFinder()
        {
            return new MenuBarFinder10(CommandBars);
        }

        /// <summary>
        /// Created on first read from the CommandBars collection held at that moment.
        /// </summary>
        public override MenuBars Bars { get { if (_Bars == null) _Bars = new MenuBars10(_CommandBars); return _Bars; } }
    }
}
