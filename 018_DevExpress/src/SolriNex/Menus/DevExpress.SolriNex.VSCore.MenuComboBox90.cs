/*
 * Wraps a command-bar combo box or dropdown and presents its list with zero-based indexes, while
 * the underlying control counts items from 1. Every index passed in is shifted up by one, and
 * SelectedIndex is shifted down by one. Change notifications arrive in ehChange, which fills one
 * reused MenuComboBoxEventArgs from this control, calls the subscribers and resets it.
 * DropDownLines and DropDownWidth are written only for non-built-in controls of dropdown or combo
 * box type.
 */
using Microsoft.VisualStudio.CommandBars;
using System;

namespace DevExpress.SolriNex.Menus
{
	public partial class MenuComboBox90 : MenuControl90, IMenuComboBox, IMenuControl
    {
        private bool _ChangeHooked;
        private MenuComboBoxEventHandler _Change;
        private MenuComboBoxEventArgs _ChangeArgs;

        internal MenuComboBox90(CommandBarComboBox comboBox) : base(comboBox)
        {
        }

        /// <summary>
        /// Unlike the button wrapper, this makes no InstanceId check and forwards any call while a
        /// handler exists. The args object is shared between calls and reset after the handlers
        /// return.
        /// </summary>
        private void ehChange(CommandBarComboBox Ctrl)
        {
            if (_Change == null) return;
            MenuComboBoxEventArgs e = ChangeArgs;
            e.SetValues(this);
            _Change(this, e);
            e.ClearValues();
        }

        private MenuComboBoxEventArgs ChangeArgs
        {
            get
            {
                if (_ChangeArgs == null)
                    _ChangeArgs = new MenuComboBoxEventArgs();
                return _ChangeArgs;
            }
        }

        protected override void DeleteControl()
        {
            // The change hook is removed before the base deletes the control, so no change event
            // is routed to a deleted control.
            this.UnhookChangeIfNeeded();
			base.DeleteControl();
        }

        internal CommandBarComboBox ComboBox { get { return (CommandBarComboBox)Control; } }

        public void AddItem(string text, int index)
        {
            if (text == null)
                throw new ArgumentNullException("text");
            // Converts from zero-based to one-based, so index 2 inserts at list position 3.
            index++;
            ComboBox.AddItem(text, index);
        }

        public void AddItem(string text)
        {
            // Passes -1, which becomes 0 after the shift in the overload above.
            this.AddItem(text, -1);
        }

        public void Clear()
        {
            ComboBox.Clear();
        }

        public void RemoveItem(int index)
        {
            // Unlike the indexer, this has no range check; index 0 removes list item 1.
            index++;
            ComboBox.RemoveItem(index);
        }

        public int Count { get { return ComboBox.ListCount; } }

        /// <summary>
        /// The width and lines setters only apply when BuiltIn is false and the type is dropdown or
        /// combo box; otherwise the value is dropped silently.
        /// </summary>
        public int DropDownLines
        {
            get
            {
                return ComboBox.DropDownLines;
            }
            set
            {
                if (!BuiltIn)
                {
                    if ((Type == ControlType.msoControlDropdown) || (Type == ControlType.msoControlComboBox))
                    {
                        ComboBox.DropDownLines = value;
                    }
                }
            }
        }

        public int DropDownWidth
        {
            get
            {
                return ComboBox.DropDownWidth;
            }
            set
            {
                if (!BuiltIn)
                {
                    if ((Type == ControlType.msoControlDropdown) || (Type == ControlType.msoControlComboBox))
                    {
                        ComboBox.DropDownWidth = value;
                    }
                }
            }
        }

        public int HeaderCount
        {
            get
            {
                return ComboBox.ListHeaderCount;
            }
            set
            {
                // Writes the header row count straight to ListHeaderCount with no index shift,
                // since it is a count rather than a position.
                ComboBox.ListHeaderCount = value;
            }
        }

        public int SelectedIndex
        {
            get
            {
                // ListIndex 0 yields -1 and ListIndex 3 yields 2. Writing -1 sets ListIndex to 0.
                return ComboBox.ListIndex - 1;
            }
            set
            {
                ComboBox.ListIndex = value + 1;
            }
        }

        public ComboStyle Style
        {
            get
            {
                return EnumConverter.ToComboStyle(ComboBox.Style);
            }
            set
            {
                ComboBox.Style = EnumConverter.ToMsoComboStyle(value);
            }
        }

        public string Text
        {
            get
            {
                return ComboBox.Text;
            }
            set
            {
                ComboBox.Text = value;
            }
        }

        public string this[int index]
        {
            get
            {
                // With Count 5, indexes 0 to 4 are accepted and read list positions 1 to 5, while
                // 5 throws with a message naming 0 to 4.
                if ((index < 0) || (index >= Count))
                {
                    throw new ArgumentOutOfRangeException("index", index, string.Format("index is out of range. Valid values are 0 to {0}", Count - 1));
                }
                index++;
                return ComboBox.get_List(index);
            }
            set
            {
                if ((index < 0) || (index >= Count))
                {
                    throw new ArgumentOutOfRangeException("index", index, string.Format("index is out of range. Valid values are 0 to {0}", Count - 1));
                }
                index++;
                ComboBox.set_List(index, value);
            }
        }

        /// <summary>
        /// The delegate is updated before the hook call, so the hook helpers see whether any
        /// handler remains.
        /// </summary>
        public event MenuComboBoxEventHandler Change { add { _Change += value; HookChangeIfNeeded(); } remove { _Change -= value; UnhookChangeIfNeeded(); } }
    }
}
