using System;
using System.Collections.Generic;
using System.Diagnostics.Contracts;
using DevExpress.SolriNex.StructuralParser;

namespace DevExpress.SolriNex.Core.CodeCleanup.OrganizeMembers
{
    public abstract class SortingRule
    {
        /// <summary>
        /// Ascending by default. NotComparableToUp and Enabled start out false.
        /// </summary>
        public SortingRule()
        {
            UpToDown = true;
        }
        /// <summary>
        /// Elements the rule does not apply to compare equal to each other. They sort after
        /// applicable ones, or before them when NotComparableToUp is set. For example, with
        /// NotComparableToUp false, Compare(notApplicable, applicable) returns 1.
        /// </summary>
        public int Compare(LanguageElement x, LanguageElement y)
        {
            bool canCompareX = CanCompare(x);
            bool canCompareY = CanCompare(y);

            //Ни x, ни y не подоходят под правило, сравнивать не будем
            if (!canCompareX && !canCompareY)
                return 0;

           //Если один из элементов не подходит под правило, решаем как его сортировать
            int direction = NotComparableToUp ? -1 : 1;

            //Если x не подходит под правило, значит y нужно переместить выше
            if (!canCompareX)
                return direction;

            //Если y не подходит под правило, значит x нужно переместить выше
            if (!canCompareY)
                return -direction;

            // UpToDown false reverses only the order of applicable pairs, not where non-applicable
            // elements go.
            return CompareInternal(x, y) * (UpToDown ? 1 : -1);
        }

        protected abstract int CompareInternal(LanguageElement x, LanguageElement y);
        protected abstract bool CanCompare(LanguageElement element);
        public abstract string Name{get;}
        public abstract List<CriteriaScope> Scopes { get;}

        public bool UpToDown { get; set; }
        public bool NotComparableToUp { get; set; }
        public bool Enabled { get; set; }

        public override string ToString()
        {
            return Name;
        }

        /// <summary>
        /// The runtime type needs a public parameterless constructor, or Activator throws. Only the
        /// three flags are copied.
        /// </summary>
        public SortingRule Clone()
        {
            SortingRule result = Activator.CreateInstance(GetType()) as SortingRule;
            result.Enabled = Enabled;
            result.NotComparableToUp = NotComparableToUp;
            result.UpToDown = UpToDown;
            return result;
        }
    }
}
