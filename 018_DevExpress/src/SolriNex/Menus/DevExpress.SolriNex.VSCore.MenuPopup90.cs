/*
 * Wraps a command-bar popup and acts as a container by forwarding every list operation (adding,
 * finding, removing, indexing, enumerating) to the MenuBar for the popup's own command bar. Each
 * access to Bar looks that bar up again through VSCore.Manager.Menus.GetBar, which reuses a
 * registered wrapper or creates one.
 */
using Microsoft.VisualStudio.CommandBars;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;

namespace DevExpress.SolriNex.Menus
{
	public class MenuPopup90 : MenuControl90, IMenuPopup, IMenuControl, IMenuContainer, IEnumerable<IMenuControl>, IEnumerable
    {
        internal MenuPopup90(CommandBarPopup popup) : base(popup) { }

        internal CommandBarPopup Popup { get { return (CommandBarPopup)Control; } }


        public MenuBar Bar
        {
            get
            {
                // Returns null when the popup has no command bar. The forwarding members below use
                // Bar directly, so they need the bar to exist.
                CommandBar commandBar = Popup.CommandBar;
                if (!(commandBar != null))
                    return null;
                return VSCore.Manager.Menus.GetBar(commandBar);
            }
        }

        /// <summary>
        /// Is hidden from editor member lists. The value is translated between the wrapper enum and
        /// the Mso enum in both directions.
        /// </summary>
        [EditorBrowsable(EditorBrowsableState.Never)]
        public OLEMenuGroup OLEMenuGroup
        {
            get
            {
                return EnumConverter.ToOLEMenuGroup(Popup.OLEMenuGroup);
            }
            set
            {
                Popup.OLEMenuGroup = EnumConverter.ToMsoOLEMenuGroup(value);
            }
        }

        /// <summary>
        /// The non-generic enumerator forwards to the generic one, which enumerates the bar's
        /// controls.
        /// </summary>
        IEnumerator IEnumerable.GetEnumerator()
        {
            return GetEnumerator();
        }
        public IEnumerator<IMenuControl> GetEnumerator()
        {
            return Bar.GetEnumerator();
        }
        /// <summary>
        /// Adds controls to the popup's command bar, so they appear inside the popup.
        /// </summary>
        public IMenuControl Add(ControlType type)
        {
            return Bar.Add(type);
        }

        public IMenuButton AddButton()
        {
            return Bar.AddButton();
        }

        public IMenuComboBox AddComboBox()
        {
            return Bar.AddComboBox();
        }

        public IMenuControl AddDropdown()
        {
            return Bar.AddDropdown();
        }

        public IMenuControl AddEdit()
        {
            return Bar.AddEdit();
        }

        public IMenuPopup AddPopup()
        {
            return Bar.AddPopup();
        }

        /// <summary>
        /// Each Find and FindByCaption overload passes its arguments unchanged to the bar, so the
        /// recursion and matching rules are the bar's.
        /// </summary>
        public IMenuControl Find(ControlType type, string tag, bool recursive)
        {
            return Bar.Find(type, tag, recursive);
        }

        public IMenuControl Find(ControlType type, string tag)
        {
            return Bar.Find(type, tag);
        }

        public IMenuControl Find(ControlType type, bool recursive)
        {
            return Bar.Find(type, recursive);
        }

        public IMenuControl Find(ControlType type)
        {
            return Bar.Find(type);
        }

        public IMenuControl Find(string tag, bool recursive)
        {
            return Bar.Find(tag, recursive);
        }

        public IMenuControl Find(string tag)
        {
            return Bar.Find(tag);
        }

        public IMenuControl FindByCaption(ControlType type, string caption, bool recursive)
        {
            return Bar.FindByCaption(type, caption, recursive);
        }

        public IMenuControl FindByCaption(ControlType type, string caption)
        {
            return Bar.FindByCaption(type, caption);
        }

        public IMenuControl FindByCaption(string caption, bool recursive)
        {
            return Bar.FindByCaption(caption, recursive);
        }

        public IMenuControl FindByCaption(string caption)
        {
            return Bar.FindByCaption(caption);
        }

        /// <summary>
        /// The index meaning and range checks for Insert, RemoveAt and the indexer all come from
        /// the bar wrapper.
        /// </summary>
        public IMenuControl Insert(int index, ControlType type)
        {
            return Bar.Insert(index, type);
        }

        public void Remove(IMenuControl control)
        {
            Bar.Remove(control);
        }

        public void RemoveAt(int index)
        {
            Bar.RemoveAt(index);
        }

        public int Count { get { return Bar.Count; } }

        public bool IsEmpty { get { return Bar.IsEmpty; } }

        /// <summary>
        /// Is read-only here; replacing a control goes through Remove and Insert.
        /// </summary>
        public IMenuControl this[int index]
        {
            get
            {
                return Bar[index];
            }
        }
    }
}
