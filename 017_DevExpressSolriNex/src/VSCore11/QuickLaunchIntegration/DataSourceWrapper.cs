/*
 * Wraps a Visual Studio DataSource for search results and reads its properties and verbs by name.
 * Text and ShortcutText are computed on first read and then cached, with nullable flags recording
 * that a lookup already happened even when it found nothing. Text is prefixed with the parent
 * wrapper's text. InvalidateCachedProperties clears this wrapper and every ancestor, so the next
 * read recomputes the whole chain.
 */
using System;
using System.Globalization;
using Microsoft.Internal.VisualStudio.PlatformUI;
using Microsoft.VisualStudio.PlatformUI;
using Microsoft.VisualStudio.Shell.Interop;

namespace DevExpress.SolriNex.VSCore11.QuickLaunchIntegration
{
    public partial class DataSourceWrapper
    {
        /// <summary>
        /// Null means the value has not been looked up yet; true or false records whether a value
        /// was found.
        /// </summary>
        bool? hasImage;
        bool? hasShortcutText;
        string shortcutText;
        public DataSourceWrapper(DataSource dataSource)
        {
            DataSource = dataSource;
        }
        /// <summary>
        /// Because Parent.Text carries its own prefix, ancestors chain together: grandparent
        /// "Edit", parent "Find" and own text "Quick Find" give "Edit-&gt;Find-&gt;Quick Find".
        /// Empty own text is returned without any prefix.
        /// </summary>
        string ExtractDisplayText()
        {
            string Text = GetText(DataSource);
            if (string.IsNullOrEmpty(Text))
                return Text;
            string parentDisplayName = Parent != null ? Parent.Text : null;
            if (!string.IsNullOrEmpty(parentDisplayName))
                return string.Format("{0}->{1}", parentDisplayName, Text);
            return Text;
        }
        public void ExecuteCommand()
        {
            object o;
            DataSource.Invoke(VerbNames.Execute, null, out o);
        }
        public static void UpdateItems(DataSource dataSource)
        {
            if (dataSource == null)
                return;
            // Invokes the verb only when the data source advertises it.
            if (!HasVerb(dataSource, VerbNames.UpdateItems))
                return;
            dataSource.Invoke(VerbNames.UpdateItems, null);
        }
        public static bool HasVerb(DataSource dataSource, string name)
        {
            if (dataSource == null || string.IsNullOrEmpty(name))
                return false;
            // A linear scan with an exact, case-sensitive name match; null entries are skipped.
            foreach (IVerbDescription verb in dataSource.Verbs)
            {
                if (verb != null && verb.Name == name)
                    return true;
            }
            return false;
        }
        public static bool HasProperty(DataSource dataSource, string name)
        {
            if (dataSource == null || String.IsNullOrEmpty(name))
                return false;
            foreach (IPropertyDescription property in dataSource.Properties)
            {
                if (property != null && property.Name == name)
                    return true;
            }
            return false;
        }
        public static string GetText(DataSource dataSource)
        {
            if (dataSource == null)
                return null;
            if (!HasProperty(dataSource, PropertyNames.Text))
                return null;
            // Access-key markers are stripped using the current UI culture; the result is null
            // when the property is absent.
            AccessKeyRemovingConverter converter = new AccessKeyRemovingConverter();
            return converter.Convert(dataSource.GetTypedValue<string>(PropertyNames.Text), typeof(string), null, CultureInfo.CurrentUICulture) as string;
        }
        public static bool IsExecutable(DataSource dataSource)
        {
            if (dataSource == null)
                return false;
            foreach (IVerbDescription verb in dataSource.Verbs)
            {
                if (verb.Name == VerbNames.Execute)
                    return true;
            }
            return false;
        }
        public static bool IsEnabled(DataSource dataSource)
        {
            if (!HasProperty(dataSource, PropertyNames.IsEnabled))
                return false;
            object val = dataSource.GetValue(PropertyNames.IsEnabled);
            // A missing property and a null value both read as disabled.
            return val != null && (bool)val;
        }
        public void InvalidateCachedProperties()
        {
            // Ancestors are cleared too, so recomputed text picks up fresh parent text instead of
            // a stale cached prefix.
            if (Parent != null)
                Parent.InvalidateCachedProperties();
            text = null;
            shortcutText = null;
            hasShortcutText = null;
            image = null;
            hasImage = null;
            hasText = null;
        }
        public string ShortcutText
        {
            get
            {
                // The lookup runs once; after that hasShortcutText has a value, so a missing
                // property is not queried again.
                if (shortcutText == null && !hasShortcutText.HasValue)
                {
                    if (HasProperty(DataSource, PropertyNames.ShortcutText))
                        shortcutText = DataSource.GetTypedValue<string>(PropertyNames.ShortcutText);
                    hasShortcutText = shortcutText != null;
                }
                return shortcutText;
            }
        }
#region Properties
        public DataSource DataSource { get; private set; }
        bool? hasText;
        string text;
        public string Text
        {
            get
            {
                if (hasText.HasValue) return text;
                text = ExtractDisplayText();
                // hasText is set even for empty text, so an empty result is cached rather than
                // recomputed on every read.
                hasText = !string.IsNullOrEmpty(text);
                return text;
            }
        }
        public DataSourceWrapper Parent { get; set; }
#endregion
    }
}
