/*
 * Keeps attribute lookup results for the test tooling in two static Hashtables. The first maps
 * each attribute-bearing element to a table from attribute full name to the list of attribute
 * elements found. The second maps a file name to a set of attribute names recorded for that file.
 * The Add methods create inner tables on demand. The Get and Has methods return null or false when
 * nothing is stored yet. CanExecuteEventArgs lets a handler check that named assemblies exist in a
 * framework folder and optionally match a version.
 */
using System;
using System.Collections.Generic;
using System.Collections;
using DevExpress.SolriNex.StructuralParser;

namespace DevExpress.SolriNex.Core.Testing
{
	#region AttributeCache
	public static class AttributeCache
	{
		/// <summary>
		/// Keys are the element objects themselves, so lookups depend on the elements' equality and
		/// hash codes.
		/// </summary>
		private static Hashtable _ElementAttributesCache = new Hashtable();
		private static Hashtable _FilesAttributesCache = new Hashtable();

		private static string GetFileName( IAttributeElement element)
		{
			if( element == null || element.FirstFile == null)
				return string.Empty;
			return element.FirstFile.Name;
		}

		private static Hashtable GetFileCache( IAttributeElement element)
		{
			string file = GetFileName( element);
			if( string.IsNullOrEmpty( file))
				return null;
			return GetFileCache( file);
		}

		/// <summary>
		/// Creates and stores an empty table when none exists, so it never returns null.
		/// </summary>
		private static Hashtable GetFileCache( string file)
		{
			Hashtable cache = _FilesAttributesCache[file] as Hashtable;
			if( cache == null)
			{
				cache = new Hashtable();
				_FilesAttributesCache[file] = cache;
			}
			return cache;
		}

		/// <summary>
		/// Returns null both for an element that has never been seen and for an attribute name not
		/// yet recorded on it. A stored list always holds at least one item.
		/// </summary>
		internal static List<IAttributeElement> GetCachedAttributes( IHasAttributes element, string attrFullName)
		{
			if( element == null)
				return null;

			Hashtable cache = _ElementAttributesCache[element] as Hashtable;
			if( cache == null)
				return null;

			return cache[attrFullName] as List<IAttributeElement>;
		}

		internal static void AddCachedAttribute( IHasAttributes element, string attrFullName, IAttributeElement attribute)
		{
			if( element == null || attribute == null)
				return;

			Hashtable cache = _ElementAttributesCache[element] as Hashtable;
			if( cache == null)
			{
				cache = new Hashtable();
				_ElementAttributesCache[element] = cache;
			}

			List<IAttributeElement> attributes = cache[attrFullName] as List<IAttributeElement>;
			if( attributes == null)
			{
				attributes = new List<IAttributeElement>();
				cache[attrFullName] = attributes;
			}
			attributes.Add( attribute);
		}

		internal static bool HasInFileCache( IAttributeElement element, string attributeName)
		{
			if( element == null || string.IsNullOrEmpty( attributeName))
				return false;

			Hashtable fileCache = GetFileCache( element);
			if( fileCache == null)
				return false;

			// Only presence matters, because AddToFileCache always stores true.
			return fileCache[attributeName] != null;
		}

		internal static void AddToFileCache( IAttributeElement element, string attributeName)
		{
			if( element == null || string.IsNullOrEmpty( attributeName))
				return;

			Hashtable fileCache = GetFileCache( element);
			if( fileCache == null)
				return;

			fileCache[attributeName] = true;
		}

		public static void ClearCache()
		{
			_ElementAttributesCache.Clear();
			_FilesAttributesCache.Clear();
		}

		/// <summary>
		/// Setting the entry to null acts like removal, because GetFileCache builds a new empty
		/// table on the next access.
		/// </summary>
		public static void ClearFileCache( string fileName)
		{
			_FilesAttributesCache[fileName] = null;
		}

		/// <summary>
		/// Moves the old name's table to the new name. If the old name had none, an empty table is
		/// created and moved.
		/// </summary>
		public static void RenameFile( string oldName, string newName)
		{
			Hashtable cache = GetFileCache( oldName);
			if( cache == null)
				return;

			_FilesAttributesCache[oldName] = null;
			_FilesAttributesCache[newName] = cache;
		}
	}
	#endregion

	#region CanExecuteEventArgs
	public class CanExecuteEventArgs : EventArgs
	{
		private const string STR_DllExtension = ".dll";
		private string _FrameworkPath;
		internal CanExecuteEventArgs( string frameWorkPath)
		{
			_FrameworkPath = frameWorkPath;
		}

		public bool CheckFrameworkAssemblies( params string[] assemblies)
		{
			return CheckFrameworkAssemblies( (Version)null, assemblies);
		}

		public bool CheckFrameworkAssemblies( int major, int minor, params string[] assemblies)
		{
			return CheckFrameworkAssemblies( major, minor, false, assemblies);
		}

		/// <summary>
		/// The misspelled parameter canBeHighter switches from an exact major.minor match to an "at
		/// least" comparison.
		/// </summary>
		public bool CheckFrameworkAssemblies( int major, int minor, bool canBeHighter, params string[] assemblies)
		{
			Version frameworkVersion = new Version( major, minor);
			return CheckFrameworkAssemblies( frameworkVersion, canBeHighter, assemblies);
		}

		public bool CheckFrameworkAssemblies( Version frameworkVersion, params string[] assemblies)
		{
			return CheckFrameworkAssemblies( frameworkVersion, false, assemblies);
		}

		/// <summary>
		/// Returns false for an empty or missing framework path or for no names. With a null
		/// version, each name only has to exist as a file. Build and revision numbers are never
		/// compared.
		/// </summary>
		public bool CheckFrameworkAssemblies( Version frameworkVersion, bool canBeHighter, params string[] assemblies)
		{
			if( string.IsNullOrEmpty( FrameworkPath))
				return false;

			if( assemblies == null || assemblies.Length <= 0)
				return false;

			if( !System.IO.Directory.Exists( FrameworkPath))
				return false;

			try
			{
				foreach( string assembly in assemblies)
				{
					string extension = System.IO.Path.GetExtension( assembly);
					string pattern = string.Empty;
					// The extension compare is case-sensitive, so "X.DLL" becomes the pattern
					// "X.DLL.dll".
					if( string.Compare( extension, STR_DllExtension) == 0)
						pattern = assembly;
					else
						pattern = assembly + STR_DllExtension;

					string[] files = System.IO.Directory.GetFiles( FrameworkPath, pattern);
					if( files == null || files.Length <= 0)
						return false;

					if( frameworkVersion == null)
						continue;

					foreach( string file in files)
					{
						System.Reflection.AssemblyName assemblyName = System.Reflection.AssemblyName.GetAssemblyName( file);
						if( canBeHighter)
						{
							// With 3.5 required, a file at 4.0 or 3.5 passes and one at 3.0 fails.
							bool res = assemblyName.Version.Major > frameworkVersion.Major || (assemblyName.Version.Major == frameworkVersion.Major && assemblyName.Version.Minor >= frameworkVersion.Minor);
							if( !res)
								return false;
						}
						else
						{
							if( assemblyName.Version.Major != frameworkVersion.Major || assemblyName.Version.Minor != frameworkVersion.Minor)
								return false;
						}
					}
				}
			}
			catch( Exception e)
			{
				Diagnostics.Core.Log.SendExceptionSync( e);
			}

			return true;
		}

		public string FrameworkPath
		{
			get { return _FrameworkPath; }
		}
	}

	#endregion
}
