/*
 * Event-args classes for batches of changed or renamed solution items. Each args object wraps an
 * array, and each item holds an object, a name and a string array; the rename variant adds an
 * array of new names. Constructors store the arrays as given, without copying or checks.
 */
using System;

namespace DevExpress.SolriNex.Core
{
	public class SolutionItemsChangedEventArgs : EventArgs 
	{
		readonly ChangedSolutionItem[] _Changes;
		public SolutionItemsChangedEventArgs(ChangedSolutionItem[] changes)
		{
			_Changes = changes;
		}
		public ChangedSolutionItem[] Changes
		{
			get { return _Changes; }
		}
	}
	public class SolutionItemsRenamedEventArgs : EventArgs 
	{
		readonly RenamedSolutionItem[] _Changes;
		public SolutionItemsRenamedEventArgs(RenamedSolutionItem[] changes)
		{
			_Changes = changes;
		}
		public RenamedSolutionItem[] Changes
		{
			get { return _Changes; }
		}
	}
	public class ChangedSolutionItem
	{
		readonly object _Object;
		readonly string _Name;
		readonly string[] _Items;
		public ChangedSolutionItem(object obj, string name, string[] items)
		{
			_Object = obj;
			_Name = name;
			_Items = items;
		}
		public object Object
		{
			get { return _Object; }
		}
		public string Name
		{
			get { return _Name; }
		}
		public string[] Items
		{
			get { return _Items; }
		}
	}
	public class RenamedSolutionItem : ChangedSolutionItem
	{
		/// <summary>
		/// Kept apart from the base class's Items array; nothing here ties their lengths together.
		/// </summary>
		readonly string[] _NewNames;
		public RenamedSolutionItem(object obj, string name, string[] items, string[] newNames) : base(obj, name, items)
		{
			_NewNames = newNames;
		}
		public string[] NewNames
		{
			get { return _NewNames; }
		}
	}
}
