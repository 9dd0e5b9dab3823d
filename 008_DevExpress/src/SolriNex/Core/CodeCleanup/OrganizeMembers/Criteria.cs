/*
 * Describes the criteria that member organizing can test. Each criterion reports a name, a scope,
 * a type and the values it can take. The binary kind also checks one language element against an
 * operator and an operand.
 */
using System;
using System.Collections.Generic;
using DevExpress.SolriNex.StructuralParser;
using DevExpress.ZenmeRix.Controls.Data.Filtering;
using BinaryOperatorType = DevExpress.ZenmeRix.Controls.Data.Filtering.BinaryOperatorType;

namespace DevExpress.SolriNex.Core.CodeCleanup.OrganizeMembers
{
    public abstract class Criteria
    {
        public abstract string Name { get; }
        public abstract CriteriaScope Scope { get; }
        public abstract CriteriaType Type { get; }
        public abstract IEnumerable<object> Values { get; } //Список возможных значений для критерия 
    }

    public abstract class BinaryCriteria : Criteria 
    {
        /// <summary>
        /// Implementations decide whether element satisfies oper applied with value, where oper
        /// comes from the ZenmeRix filtering operator set.
        /// </summary>
        public abstract bool Match(LanguageElement element, BinaryOperatorType oper, object value);
    }
}
