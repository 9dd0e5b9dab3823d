/*
 * Counts the lines in a string and raises the document-text-set event through EventNexus. The
 * event uses one shared event-args instance, which is filled before the event is raised and
 * cleared after it.
 */
using DevExpress.SolriNex.StructuralParser;
using System;
namespace DevExpress.SolriNex.Core
{
    public class DocumentStatistics
    {
        public static int LineCount(string str)
        {
            int lineCount = 0;
            if ((str == null) || (str == string.Empty))
                return lineCount;

            // A non-empty string has at least one line, and each '\n' adds one more, so "a\nb"
            // gives 2 and "a\n" also gives 2.
            lineCount++;
            int pos = 0;
            while ((pos = str.IndexOf('\n', pos)) != -1)
            {
                lineCount++; pos++;
            }

            return lineCount;
        }
        private static DocumentSetTextEventArgs _DocumentSetTextEventArgs = new DocumentSetTextEventArgs();
        public static void TextSet(IDocument document, int linesAdded, int charactersAdded, int startLine, int startOffset,
            int endLine, int endOffset, SourceRange modifiedRange)
        {
            _DocumentSetTextEventArgs.SetValues(document, linesAdded, charactersAdded, startLine, startOffset, endLine, endOffset, modifiedRange);
            EventNexus.OnDocumentTextSet(_DocumentSetTextEventArgs);
            _DocumentSetTextEventArgs.ClearValues();
        }
    }
}
