/*
 * Flattens a template category tree into one bucket for each enabled top-level category name,
 * holding that category's templates and those of all its enabled descendants. AddTemplatesCategory
 * walks the top level, GetCategory finds or creates the bucket for a name so that top-level
 * categories with the same name merge, and AddTemplatesToRootCategory recurses into subcategories.
 * Nested templates pass through SkipTemplate, while direct top-level templates only have nulls
 * removed.
 */
using System.Collections.Generic;

namespace DevExpress.SolriNex.Core
{
    public class TemplatesByRootCategory
    {
        private string _Category;
        /// <summary>
        /// Stays null until the first AddTemplate, so Templates returns null for an empty bucket.
        /// </summary>
        private List<Template> _Templates;
        public TemplatesByRootCategory(string category)
        {
            _Category = category;
        }
        public void AddTemplate(Template template)
        {
			if(template == null)
				return;
			if(_Templates == null)
				_Templates = new List<Template>();
            _Templates.Add(template);
        }
        public string Category { get { return _Category; } }
        public List<Template> Templates { get { return _Templates; } }
    }
    public class TemplatesByRootCategoryList : List<TemplatesByRootCategory>
    {
		/// <summary>
		/// True only after the parameterless constructor, and cleared the first time GetCategory
		/// gets a non-empty name; the other constructor leaves it false.
		/// </summary>
		private bool _Loading;
		public bool Loading { get { return _Loading;} }
		public TemplatesByRootCategoryList()
		{
			_Loading = true;
		}
		public TemplatesByRootCategoryList(TemplateCategoryCollection templateCategory)
        {
            AddTemplatesCategory(templateCategory);
        }
        /// <summary>
        /// Linear search by exact name; a null or empty name returns null, so the caller skips that
        /// category.
        /// </summary>
        private TemplatesByRootCategory GetCategory(string name)
        {
            if (string.IsNullOrEmpty(name))
                return null;
			_Loading = false;
            TemplatesByRootCategory result = null;
            foreach (TemplatesByRootCategory item in this)
                if (item.Category == name)
                    return item;
            result = new TemplatesByRootCategory(name);
            Add(result);
            return result;
        }
		public void AddTemplatesCategory(TemplateCategoryCollection templateCategory) {
			if(templateCategory == null)
				return;
			for(int i = 0; i < templateCategory.Count; i++) {
				TemplateCategory category = templateCategory[i];
				if(category == null || !category.Enabled)
					continue;
				TemplatesByRootCategory result = GetCategory(category.Name);
				if(result == null)
					continue;
				for(int j = 0; j < category.Templates.Count; j++) {
					Template template = category.Templates[j];
					if(template == null)
						continue;
					result.AddTemplate(template);
				}
				// Descendants are added to the same root bucket, whatever their depth.
				AddTemplatesToRootCategory(category.Categories, result);
			}
		}
        private void AddTemplatesToRootCategory(TemplateCategoryCollection collection, TemplatesByRootCategory result)
        {
            if (collection == null || result == null)
                return;
            for (int i = 0; i < collection.Count; i++)
            {
                TemplateCategory category = collection[i];
                if (!category.Enabled)
                    continue;
                for (int j = 0; j < category.Templates.Count; j++)
                {
                    Template template = category.Templates[j];
                    if (!SkipTemplate(template))
                        result.AddTemplate(template);
                }
                AddTemplatesToRootCategory(category.Categories, result);
            }
        }

        /// <summary>
        /// Skips null, disabled and unnamed templates, and names starting with '#' or '?'; for
        /// example, "#region" and "?x" are skipped and "prop" is kept.
        /// </summary>
        private bool SkipTemplate(Template template)
        {
            if(template == null || !template.Enabled)
                return true;
            string name = template.Name;
			if(string.IsNullOrEmpty(name))
                return true;
			char c = name[0];
            return c == '#' || c == '?';
        }
    }
}
