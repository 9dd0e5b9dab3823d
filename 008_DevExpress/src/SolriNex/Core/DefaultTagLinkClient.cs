/*
 * Limits the text bounds to the run of valid characters at the start of the text, so start is
 * always 0.
 */
namespace DevExpress.SolriNex.Core
{
    public class DefaultTagLinkClient : DefaultLinkClient, ITagLinkClient
    {
        public override void GetValidTextBounds(string text, out int start, out int end)
        {
            start = 0;
            end = (text == null) ? -1 : text.Length - 1;

            if (string.IsNullOrEmpty(text))
                return;

            // For "ab.c" the scan stops at '.', leaving end at 1.
            for (int i = 0; i < text.Length; i++)
            {
                char ch = text[i];
                if (!IsValidInsert(ch, text, i))
                    break;
                end = i;
            }
        }
    }
}
