/*
 * Finds identifier-like characters in text. IsValidInsert is the one character test shared by
 * every scan, so overriding it changes all results. GetValidTextBounds finds the last valid char,
 * then walks left to the nearest invalid one to mark the word at the end of the text.
 */
using System;
using DevExpress.SolriNex.StructuralParser;

namespace DevExpress.SolriNex.Core
{
    public class DefaultLinkClient : ILinkClient
    {
        /// <summary>
        /// Returns the index of the rightmost valid char, or -1 for null, empty or all-invalid
        /// text; for "ab. " it returns 1.
        /// </summary>
        private int GetLastValidCharIndex(string text)
        {
            if (string.IsNullOrEmpty(text))
                return -1;

            for (int i = text.Length - 1; i >= 0; i--)
            {
                char ch = text[i];
                if (IsValidInsert(ch, text, i))
                    return i;
            }
            return -1;
        }

        public virtual bool IsValidInsert(char ch, string typeName, int position)
        {
            // '_' is accepted before the category tests because char.IsPunctuation reports it as
            // punctuation.
            if (ch == '_')
                return true;
            return !char.IsControl(ch)
                && !char.IsPunctuation(ch)
                && !char.IsSeparator(ch)
                && !char.IsSymbol(ch)
                && !char.IsWhiteSpace(ch);
        }
        public virtual int GetFirstInvaldCharIndex(string typeName)
        {
            if (SolriNex.StrUtil.IsNullOrEmpty(typeName))
                return -1;

            for (int i = 0; i < typeName.Length; i++)
            {
                char ch = typeName[i];
                if (!IsValidInsert(ch, typeName, i))
                    return i;
            }
            return -1;
        }
        /// <summary>
        /// Example: "a.bc " gives end 3 ('c'), and the leftward walk stops at '.', giving start 2.
        /// Null or empty text gives start 0, end -1; all-invalid "..", start 2 and end 1, an empty
        /// range after the text.
        /// </summary>
        public virtual void GetValidTextBounds(string text, out int start, out int end)
        {
            start = 0;
            end = (text == null) ? -1 : text.Length - 1;

            if (string.IsNullOrEmpty(text))
                return;

            end = GetLastValidCharIndex(text);
            if (end < 0)
            {
                start = text.Length;
                end = start - 1;
                return;
            }

            if (end == 0)
                return;

            // find first invalid char on left to select all typeName
            for (int i = end - 1; i >= 0; i--)
            {
                char ch = text[i];
                if (!IsValidInsert(ch, text, i))
                {
                    start = i + 1;
                    break;
                }
            }
        }
    }
}
