#region Using directives

using System;
using DevExpress.Utils;

#endregion

namespace DevExpress.SolriNex.Core
{
	/// <summary>
	/// Title attribute
	/// </summary>
	[AttributeUsage(AttributeTargets.Class)]
	public class TitleAttribute : System.Attribute
	{
		/// <summary>
		/// Readonly field, fixed when the attribute is constructed. A null title is stored as
		/// given.
		/// </summary>
		public readonly string Title;

		public TitleAttribute(string title)
		{
			this.Title = title;
		}
	}
	/// <summary>
	/// Attribute that specifies the submenu name of an addin type
	/// </summary>
	[AttributeUsage(AttributeTargets.Class)]
	public class SubMenuAttribute : System.Attribute
	{
		public readonly string Name;

		public SubMenuAttribute(string name)
		{
			this.Name = name;
		}
	}
	/// <summary>
	/// Attribute that specify whether an addin type supports automatically adding a toolbar button
	/// </summary>
	[AttributeUsage(AttributeTargets.Class)]
	public class AddMenuButtonAttribute : System.Attribute
	{
		/// <summary>
		/// The true initializer is always overwritten by the only constructor, so the value always
		/// comes from the argument.
		/// </summary>
		public readonly bool AddMenuButton = true;

		public AddMenuButtonAttribute(bool addMenuButton)
		{
			AddMenuButton = addMenuButton;
		}
	}
	/// <summary>
	/// Attribute that specifies default state of an addin type 
	/// </summary>
	[AttributeUsage(AttributeTargets.Class)]
	public class RestoreOnStartUpAttribute : System.Attribute
	{
		/// <summary>
		/// As with AddMenuButton, the initializer never survives construction because the
		/// constructor always assigns restore.
		/// </summary>
		public readonly bool Restore = true;

		public RestoreOnStartUpAttribute(bool restore)
		{
			Restore = restore;
		}
	}
	/// <summary>
	/// Attribute that specify whether an InternalAddIn type supports quick settings dialog .
	/// </summary>
	[AttributeUsage(AttributeTargets.Class)]
	public class QuickSettingsSupportedAttribute : System.Attribute
	{
		/// <summary>
		/// A marker attribute that carries no data. Only its presence on a class matters.
		/// </summary>
		public QuickSettingsSupportedAttribute() : base() {}
	}
	/// <summary>
	/// An attribute class that specifies the intended user's level.
	/// </summary>
	[AttributeUsage(AttributeTargets.Class)]
	public class UserLevelAttribute : System.Attribute
	{
		/// <summary>
		/// Shorthand aliases for the UserLevel values. Being static readonly, they cannot be used
		/// as attribute arguments; write UserLevel.X there instead.
		/// </summary>
		public static readonly UserLevel NewUser = UserLevel.NewUser;
		public static readonly UserLevel Advanced = UserLevel.Advanced;
		public static readonly UserLevel Expert = UserLevel.Expert;
		public readonly UserLevel Level;

		public UserLevelAttribute(UserLevel level)
		{
			Level = level;
		}
	}
	/// <summary>
	/// An attribute class that specifies the view pane id.
	/// </summary>
	[AttributeUsage(AttributeTargets.Class)]
	public class ViewPaneIDAttribute : System.Attribute
	{
		/// <summary>
		/// Stored as given. Null or empty ids are not rejected.
		/// </summary>
		public readonly string ID;

		public ViewPaneIDAttribute(string id)
		{
			ID = id;
		}
	}
}
