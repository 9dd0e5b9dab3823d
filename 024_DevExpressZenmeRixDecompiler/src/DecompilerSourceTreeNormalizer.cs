/*
 * A source tree normalizer that reports every clone it makes to the instruction processor. After
 * the base class clones, it passes the original and the copy to CacheSync. Both cloning paths do
 * this, the one used before translation and the public one, so the processor sees every original
 * and copy pair.
 */
using DevExpress.SolriNex.StructuralParser;
using DevExpress.SolriNex.StructuralParser.CodeAnalysis;
using DevExpress.SolriNex.StructuralParser.CodeAnalysis.Duplication;
using DevExpress.SolriNex.StructuralParser.CodeAnalysis.Duplication.Normalization;

namespace DevExpress.ZenmeRix.Decompiler {
    class DecompilerSourceTreeNormalizer : SourceTreeNormalizer {
        private InstructionProcessor _Processor;
        public DecompilerSourceTreeNormalizer(InstructionProcessor processor) {
            _Processor = processor;
        }
        protected override IElement CloneElementBeforeTranslate(IElement element) {
            IElement result = base.CloneElementBeforeTranslate(element);
            _Processor.CacheSync(element, result);
            return result;
        }
        public override IElement CloneElement(IElement element) {
            IElement result = base.CloneElement(element);
            _Processor.CacheSync(element, result);
            return result;
        }
    }
}
