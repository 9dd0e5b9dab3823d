/*
 * Event data that records a source range with its replacement state before and after a change, all
 * fixed at construction and exposed read-only.
 */
using System;
using DevExpress.SolriNex.StructuralParser;

namespace DevExpress.SolriNex.Core
{
    public class ReplacementStateChangedEventArgs : EventArgs
    {
        private FileSourceRange _Range;
        private ReplacementState _OldState;
        private ReplacementState _NewState;
        /// <summary>
        /// Stores the arguments as given, with no null or equality checks, so old and new states
        /// may be the same.
        /// </summary>
        public ReplacementStateChangedEventArgs(FileSourceRange range,
                                                ReplacementState oldState,
                                                ReplacementState newState)
        {
            _Range = range;
            _OldState = oldState;
            _NewState = newState;
        }
        public ReplacementState OldState { get { return _OldState; } }
        public ReplacementState NewState { get { return _NewState; } }
        public FileSourceRange Range     { get { return _Range;     } }
    }
}
