/*
 * A ListBox of category items that turns template button clicks into AddNewItem and EditItem
 * events and removes items directly. Whenever the selection becomes a CategoryItem, it is copied
 * into SelectedCategory and CategoryChanged is raised. LoadFromInfos and GetInfos convert between
 * the list's items and CategoryInfo data through ControlEx.
 */
using System;
using System.Collections.Generic;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Input;
using DevExpress.SolriNex.WPFUserControls.ColorProcessing;
using DevExpress.ZenmeRix.Achievements;

namespace DevExpress.SolriNex.WPFUserControls {
    [TemplatePart(Name = "btnEditIem", Type = typeof(Button))]
    [TemplatePart(Name = "pnlCustomControlsParel", Type = typeof(Button))]
    [TemplatePart(Name = "btnAddIem", Type = typeof(Button))]
    [TemplatePart(Name = "btnDeleteIem", Type = typeof(Button))]
    public class CategoryList : ListBox{
        public static readonly DependencyProperty SelectedCategoryProperty;
        public static readonly DependencyProperty CanEditProperty;
        public static readonly DependencyProperty ShowCaptionProperty;

        public const string STR_AddCategoryButtonName = "btnAddIem";
        public const string STR_RemoveCategoryButtonName = "btnDeleteIem";
        public const string STR_EditCategoryButtonName = "btnEditIem";
        public const string STR_CustomControlsPanelName = "pnlCustomControlsParel";

        public CategoryList(){
        }

        Button _AddButton;
        Button _RemoveButton;
        Button _EditButton;
        Panel _CustomControlsPanel;

        void RemoveItem(object item) {
            if(item != null)
                Items.Remove(item);
        }

        /// <summary>
        /// A command is allowed only for a CategoryItem whose generated ListBoxItem is selected.
        /// Items without a realized container give false.
        /// </summary>
        bool GetCommandAvailability(object obj) {
            var item = obj as CategoryItem;
            if(item == null)
                return false;
            var container = ItemContainerGenerator.ContainerFromItem(item) as ListBoxItem;
            return container != null && container.IsSelected;
        }

        void RemoveItemCanExecute(object sender, CanExecuteRoutedEventArgs e) {
            e.CanExecute = GetCommandAvailability(e.Parameter);
        }
        void RemoveItemHandler(object sender, ExecutedRoutedEventArgs e) {
            var item = e.Parameter;
            RemoveItem(item);
        }

        void EditItemCanExecute(object sender, CanExecuteRoutedEventArgs e) {
            e.CanExecute = GetCommandAvailability(e.Parameter);
        }

        void ehAddButtonClick(object sender, RoutedEventArgs e) { OnAddNewItem(); }
        void ehEditButtonClick(object sender, RoutedEventArgs e) { OnEditItem(SelectedItem); }
        void ehRemoveButtonClick(object sender, RoutedEventArgs e) { RemoveItem(SelectedItem); }
        /// <summary>
        /// A selection that is cleared or is not a CategoryItem leaves SelectedCategory at its
        /// previous value and raises no event. The property is set before the event, so handlers
        /// read the new value.
        /// </summary>
        protected override void OnSelectionChanged(SelectionChangedEventArgs e) {
            base.OnSelectionChanged(e);
            var ca = SelectedItem as CategoryItem;
            if(ca != null){
                SelectedCategory = ca;
                if(CategoryChanged != null)
                    CategoryChanged(this, EventArgs.Empty);
            }
        }
        protected void OnAddNewItem() {
            if(AddNewItem != null)
                AddNewItem(this, EventArgs.Empty);
        }
        protected void OnEditItem(object item) {
            if(EditItem != null)
                EditItem(this, new ItemEventArgs(item));
        }
        public override void OnApplyTemplate() {
            base.OnApplyTemplate();
            // Click handlers are removed from the old buttons before the parts are fetched again,
            // so re-templating neither doubles handlers nor keeps discarded buttons wired.
            if(_AddButton != null)
                _AddButton.Click -= ehAddButtonClick;
            if(_RemoveButton != null)
                _RemoveButton.Click -= ehRemoveButtonClick;
            if(_EditButton != null)
                _EditButton.Click -= ehEditButtonClick;

            _AddButton = GetTemplateChild(STR_AddCategoryButtonName) as Button;
            _RemoveButton = GetTemplateChild(STR_RemoveCategoryButtonName) as Button;
            _EditButton = GetTemplateChild(STR_EditCategoryButtonName) as Button;
            _CustomControlsPanel = GetTemplateChild(STR_CustomControlsPanelName) as Panel;
            if(_AddButton != null)
                _AddButton.Click += ehAddButtonClick;
            if(_RemoveButton != null)
                _RemoveButton.Click += ehRemoveButtonClick;
            if(_EditButton != null)
                _EditButton.Click += ehEditButtonClick;
        }
        /// <summary>
        /// Selects the first CategoryItem whose Text equals the given text by exact, case-sensitive
        /// comparison; with no match the selection stays as it is.
        /// </summary>
        public void SetActiveCategory(string text) {
            for(int i = 0; i < Items.Count; i++) {
                var item = Items[i] as CategoryItem;
                if(item == null || item.Text != text)
                    continue;
                SelectedIndex = i;
                return;
            }
        }
        public void LoadFromInfos(IEnumerable<CategoryInfo> infos) {
            // Items is changed directly, which fails while ItemsSource is set. Clearing first
            // means a null argument leaves the list empty.
            Items.Clear();
            if(infos == null)
                return;

            foreach(var item in infos) {
                if(item == null)
                    continue;
                var presenter = ControlEx.ToItem(item);
                if(presenter == null)
                    continue;
                Items.Add(presenter);
            }
        }
        /// <summary>
        /// Builds a new list each call; items that are not CategoryItem, or that convert to null,
        /// are left out.
        /// </summary>
        public IEnumerable<CategoryInfo> GetInfos() {
            var infos = new List<CategoryInfo>();
            foreach(var item in Items) {
                var presenter = item as CategoryItem;
                if(presenter == null)
                    continue;
                var info = ControlEx.ToInfo(presenter);
                if(info == null)
                    continue;
                infos.Add(info);
            }
            return infos;
        }
        public CategoryItem SelectedCategory {
            get { return (CategoryItem)GetValue(SelectedCategoryProperty); }
            // The setter is private, so only OnSelectionChanged updates this value.
            private set { SetValue(SelectedCategoryProperty, value); }
        }
        public bool CanEdit {
            get { return (bool)GetValue(CanEditProperty); }
            set { SetValue(CanEditProperty, value); }
        }
        public bool ShowCaption {
            get { return (bool)GetValue(ShowCaptionProperty); }
            set { SetValue(ShowCaptionProperty, value); }
        }
        public Panel CustomControlsPanel { get { return _CustomControlsPanel; } }
        public event EventHandler CategoryChanged;
        public event EventHandler AddNewItem;
        public event EventHandler<ItemEventArgs> EditItem;

        static CategoryList() {
            // The default style key override makes the theme style registered for CategoryList
            // apply.
            FrameworkElement.DefaultStyleKeyProperty.OverrideMetadata(typeof(CategoryList),
                new FrameworkPropertyMetadata(typeof(CategoryList)));
            SelectedCategoryProperty = DependencyProperty.Register("SelectedCategory", typeof(CategoryItem), typeof(CategoryList), null);
            CanEditProperty = DependencyProperty.Register("CanEdit", typeof(bool), typeof(CategoryList), null);
            ShowCaptionProperty = DependencyProperty.Register("ShowCaption", typeof(bool), typeof(CategoryList), null);
        }
    }
}
