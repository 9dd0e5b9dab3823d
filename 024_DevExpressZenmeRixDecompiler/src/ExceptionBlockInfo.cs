/*
 * Describes one exception-handling region: its kind, an exception class name, a start offset and
 * length, and a local variable index that starts at -1.
 */
using System;

namespace DevExpress.ZenmeRix.Decompiler
{
    internal class ExceptionBlockInfo
    {
        internal ExceptionBlockType Type;
        internal string ExceptionClassName;
        internal UInt32 BlockStart;
        internal UInt32 BlockLength;
        internal Int32 LocalVariableIndex = -1;

        public ExceptionBlockInfo(ExceptionBlockType blockType)
        {
            this.Type = blockType;
        }

        /// <summary>
        /// The end is start plus length: start 16 and length 8 give 24.
        /// </summary>
        internal UInt32 BlockEnd
        {
            get { return BlockStart + BlockLength; }
        }
    }
}
