/*
 * Holds three colors for insert-expansion highlighting, starting from fixed defaults until
 * ReloadColors reads them from the Core/Colors option storage. Each stored value falls back to the
 * same default when it is absent. Any exception while reading is logged and swallowed, and the
 * colors keep whatever values they already had; if a later read fails, earlier ones may already be
 * updated.
 */
using System;
using System.Drawing;

namespace DevExpress.SolriNex.Core
{
	public class SyntaxHighlighting
	{
		private Color _TextCommand = Color.Red;
        private Color _StringProvider = Color.DarkBlue;
        private Color _Alias = Color.DarkOrange;

		public void ReloadColors()
		{
			try
			{
				using(DecoupledStorage storage = SolriNex.Options.GetStorage("Core", "Colors"))
				{
                    _TextCommand = storage.ReadColor("InsertExpansion", "TextCommand", Color.Red);
                    _StringProvider = storage.ReadColor("InsertExpansion", "StringProvider", Color.DarkBlue);
                    _Alias = storage.ReadColor("InsertExpansion", "Alias", Color.DarkOrange);
				}
			}
			catch(Exception e)
			{
				Diagnostics.Core.Log.SendException("Exception raised reading persistent color settings.", e);
			}
		}
        public Color StringProvider
        {
            get
            {
                return _StringProvider;
            }
        }
		public Color TextCommand
		{
			get
			{
				return _TextCommand;
			}
		}
        public Color Alias
        {
            get { return _Alias; }
        }
	}
}
