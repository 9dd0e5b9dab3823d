/*
 * Represents a module type declaration that adds no state to its base type element. Cloning
 * creates a new module and copies base data into it through CloneDataFrom. Reading and writing
 * pass straight to the base, and the element reports the module element type and the module icon.
 */
using System;
using System.ComponentModel;
using System.Diagnostics.CodeAnalysis;
using System.IO;
using System.Reflection;
using DevExpress.SolriNex.Common;

namespace DevExpress.SolriNex.StructuralParser {
    [Serializable]
    class LiteModuleElement : LiteTypeElement, IModuleElement {
        #region Constructors
        public LiteModuleElement()
            : base() {}
        public LiteModuleElement(string name)
            : base(name) {}
        #endregion

        #region Clone
        /// <summary>
        /// Creating the instance here keeps the clone's runtime type a module, since CloneDataFrom
        /// only fills an object that already exists.
        /// </summary>
        [EditorBrowsable(EditorBrowsableState.Never)]
        public override LiteElement Clone(ElementCloneOptions options) {
            LiteModuleElement result = new LiteModuleElement();
            result.CloneDataFrom(this, options);
            return result;
        }

        #endregion

        #region Read & Write
        public override void WriteData(BinaryWriter writer) {
            base.WriteData(writer);
        }
        public override void ReadData(BinaryReader reader) {
            base.ReadData(reader);
        }
        #endregion

        #region ElementType

        public override LanguageElementType ElementType {
            get {
                return LanguageElementType.Module;
            }
        }
        #endregion

        public override int ImageIndex {
            get {
                return (int)SolriNexIcons.iiModule;
            }
        }
    }
}
