/*
 * Copies test input files that are embedded as manifest resources into the temp folder, then
 * deletes them after the test, using attributes on test methods to decide which files. Resource
 * names are built as "AssemblyName.Location.Name". GetResourceNames maps each resource under a
 * location prefix to a relative disk path made by GetResourcePath, which turns dots into folder
 * separators except before known extensions. The PrepareTestSolution overloads write every mapped
 * resource below the temp path. The test-file helpers gather TestFile entries from attributes and
 * extract or delete them by file name in the temp root.
 */
using System;
using System.Reflection;
using System.IO;
using System.Collections;
using System.Collections.Generic;
using System.Collections.Specialized;
using System.Runtime.InteropServices;
using System.Text;

namespace DevExpress.SolriNex.Core
{
	using EnvDTE;
	using EnvDTE80;
	using DevExpress.SolriNex;

	[System.ComponentModel.EditorBrowsable( System.ComponentModel.EditorBrowsableState.Never)]
	public sealed class TestUtils
	{
		/// <summary>
		/// Private constructor, because the class only holds static helpers and is never
		/// instantiated.
		/// </summary>
		private TestUtils() {}

		/// <summary>
		/// Returns the path of the first TestFile attribute on the method, or an empty string when
		/// it has none.
		/// </summary>
		public static string GetFirstTestFilePath( MethodBase test)
		{
			return GetTestFilePath( test, 0);
		}

		/// <summary>
		/// An index past the end of the attribute list gives an empty string rather than an
		/// exception.
		/// </summary>
		public static string GetTestFilePath( MethodBase test, int index)
		{
			if( test == null)
				return string.Empty;

			ArrayList testFilesList = GetTestFilesList( test);
			if( index < testFilesList.Count)
			{
				TestFile file = (TestFile)testFilesList[index];
				return file.FilePath;
			}

			return string.Empty;
		}

		/// <summary>
		/// Reads TestFileAttribute only from the method itself, because inherited attributes are
		/// excluded by the false flag. A null method gives an empty list, never null.
		/// </summary>
		public static ArrayList GetTestFilesList( MethodBase method)
		{
			ArrayList testFilesList = new ArrayList();
			if( method == null)
				return testFilesList;

			object[] contents = method.GetCustomAttributes( typeof( TestFileAttribute), false);
			for( int i=0; i < contents.Length; i++)
			{
				if( !( contents[i] is TestFileAttribute))
					continue;

				TestFile file = TestFile.FromAttribute( (TestFileAttribute)contents[ i]);
				testFilesList.Add( file);
			}

			return testFilesList;
		}

		/// <summary>
		/// Only instance methods, public and non-public, are scanned, so TestFile attributes on
		/// static methods are not collected.
		/// </summary>
		public static TestFile[] GetTestFiles( Type type)
		{
			if( type == null)
				return new TestFile[ 0];

			ArrayList files = new ArrayList();
			MethodInfo[] methods = type.GetMethods( BindingFlags.Public | BindingFlags.NonPublic | BindingFlags.Instance);
			for( int i=0; i < methods.Length; i++)
				files.AddRange( GetTestFilesList( methods[i]));

			TestFile[] dim = new TestFile[ files.Count];
			files.CopyTo( dim);

			return dim;
		}

		/// <summary>
		/// Joins the parts with dots. For an assembly named "Tests", location "Data" and name
		/// "a.txt" the result is "Tests.Data.a.txt".
		/// </summary>
		public static string GetResourceFullName( Assembly assembly, string location, string name)
		{
			if( assembly == null)
				throw new ArgumentNullException( "Assembly is null.");

			if( location == null || location.Length == 0)
				throw new ArgumentNullException( "Location is empty.");

			if( name== null || name.Length == 0)
				throw new ArgumentNullException( "Name is empty.");

			AssemblyName assemblyName = assembly.GetName();

			return string.Format( "{0}.{1}.{2}", assemblyName.Name, location, name);
		}

		public static string GetResourceFullName( Assembly assembly, string location)
		{
			if( assembly == null)
				throw new ArgumentNullException( "Assembly is null.");

			if( location == null || location.Length == 0)
				throw new ArgumentNullException( "Location is empty.");

			AssemblyName assemblyName = assembly.GetName();

			return string.Format( "{0}.{1}", assemblyName.Name, location);
		}

		/// <summary>
		/// Returns the exact full name only when the manifest holds a resource with that name,
		/// compared case-sensitively; otherwise it returns an empty string.
		/// </summary>
		public static string FindResourceName( Assembly assembly, string location, string name)
		{
			if( assembly == null)
				throw new ArgumentNullException( "Assembly is null.");

			if( location == null || location.Length == 0)
				throw new ArgumentNullException( "Location is empty.");

			if( name== null || name.Length == 0)
				throw new ArgumentNullException( "Name is empty.");

			string[] names = assembly.GetManifestResourceNames();
			if( names.Length == 0)
				return string.Empty;

			string fullName = GetResourceFullName( assembly, location, name);
			for( int i=0; i < names.Length; i++)
			{
				if( fullName == names[ i])
					return fullName;
			}

			return string.Empty;
		}

		public static string GetResourcePath( string name)
		{
			return GetResourcePath( name, new string[0]);
		}

		/// <summary>
		/// Adds the leading dot before the lookup, so the extensions array must hold entries such
		/// as ".cs". The match is case-sensitive.
		/// </summary>
		public static bool IsExtension( string[] extensions, string name)
		{
			if( extensions == null || extensions.Length == 0)
				return false;

			if( name == null || name.Length == 0)
				return false;

			string extension = "."+name;
			StringCollection collection = new StringCollection();
			collection.AddRange( extensions);
			return collection.Contains( extension);
		}

		public static string GetResourcePath( string name, string[] extensions)
		{
			return GetResourcePath( name, extensions, null);
		}
		
		/// <summary>
		/// The first suffix in the list that the name ends with wins, so order matters when one
		/// suffix ends another.
		/// </summary>
		private static bool HasSpecificName( string name, string[] specificNames, out string specificName)
		{
			specificName = string.Empty;
			if( specificNames == null)
				return false;
			foreach( string s in specificNames)
			{
				if( name.EndsWith( s))
				{
					specificName = s;
					return true;
				}
			}
			return false;
		}

		/// <summary>
		/// A name with no dot is returned unchanged. For "Folder.Sub.File.cs" with ".cs" among the
		/// extensions, the parts come out as Folder\Sub\File.cs.
		/// </summary>
		public static string GetResourcePath( string name, string[] extensions, string[] specificNames)
		{			
			if( name== null || name.Length == 0)
				return string.Empty;
			
			if( name.IndexOf( ".") < 0)
				return name;

			string specificName;
			// A matching specific name is cut off before splitting and appended whole at the end,
			// so its inner dots survive. For example, with "App.config" listed, "Proj.App.config"
			// becomes "Proj\App.config".
			if( HasSpecificName( name, specificNames, out specificName) && !string.IsNullOrEmpty( specificName))
				name = name.Substring( 0, name.Length - specificName.Length);

			string[] names = name.Split( new char[]{'.'});
			StringBuilder sb = new StringBuilder();
			for( int i=0; i < names.Length; i++)
			{
				if( i != 0)
				{
					if( IsExtension( extensions, names[ i]))
						sb.Append( ".");
					else
						sb.Append( "\\");
				}
				sb.Append( names[ i]);
			}

			return sb.ToString() + specificName;
		}
		
		/// <summary>
		/// Looks for the first resource under the given prefix whose name ends with
		/// "SpecificFileNames.txt", ignoring case. Each line of that resource is one suffix that
		/// GetResourcePath keeps intact. Returns null when no such resource exists or it cannot be
		/// opened.
		/// </summary>
		private static string[] GetSpecificFileNames( string[] lResourceNames, Assembly assembly, string resourceFullName)
		{
			string sourceSpecificFileNamesResourceFullName = string.Empty;
			foreach( string s in lResourceNames)
			{
				if( s.StartsWith( resourceFullName) && s.ToUpper().EndsWith( "SPECIFICFILENAMES.TXT"))
				{
					sourceSpecificFileNamesResourceFullName = s;
					break;
				}
			}
			if( string.IsNullOrEmpty( sourceSpecificFileNamesResourceFullName))
				return null;

			Stream stream = assembly.GetManifestResourceStream( sourceSpecificFileNamesResourceFullName);
			if( stream == null)
				return null;

			using( StreamReader reader = new StreamReader( stream))
			{
				List<string> list = new List<string>();
				while( !reader.EndOfStream)
					list.Add( reader.ReadLine());
				return list.ToArray();
			}
		}

		/// <summary>
		/// Returns null when the assembly has no resources at all. Otherwise it returns a table
		/// from full resource name to relative disk path.
		/// </summary>
		public static Hashtable GetResourceNames( Assembly assembly, string location, string[] extensions)
		{
			if( assembly == null)
				throw new ArgumentNullException( "Assembly is null.");

			if( location == null || location.Length == 0)
				throw new ArgumentNullException( "Location is empty.");

			string[] names = assembly.GetManifestResourceNames();
			if( names.Length == 0)
				return null;

			Hashtable hsResourcePaths = new Hashtable();
			string fullName = GetResourceFullName( assembly, location);
			string[] specificNames = GetSpecificFileNames(names, assembly, fullName);
			// Adding one skips the dot that separates the prefix from the rest of the name.
			int startIndex = fullName.Length+1;
			for( int i=0; i < names.Length; i++)
			{
				// The trailing dot in the prefix stops "Data2.x" from matching location "Data".
				if( names[ i].StartsWith( fullName+"."))
				{
					string name = names[ i].Substring( startIndex);
					hsResourcePaths.Add( names[ i], GetResourcePath( name, extensions, specificNames));
				}
			}

			return hsResourcePaths;
		}

		public static Hashtable GetResourceNames( string location)
		{
			Assembly assembly = Assembly.GetExecutingAssembly();
			return GetResourceNames( assembly, location, TestSolution.DefaultExtensions);
		}

		public static void PrepareTestSolution( Assembly assembly, string location)
		{
			PrepareTestSolution( assembly, location, TestSolution.DefaultExtensions);
		}

		public static void PrepareTestSolution( Assembly assembly, string location, string[] extensions)
		{
			PrepareTestSolution( assembly, location, extensions, Path.GetTempPath());
		}
		
		public static void PrepareTestSolution( Assembly assembly, string location, string[] extensions, string tempPath)
		{
			PrepareTestSolution( assembly, location, extensions, tempPath, null);
		}

		/// <summary>
		/// Files go to tempPath\location\relativePath, and the location's own dots also become
		/// folders. When fileName is given, the loop stops after the first resource whose full name
		/// contains it. Because Hashtable order is unspecified, which other resources were written
		/// before it can vary.
		/// </summary>
		public static void PrepareTestSolution( Assembly assembly, string location, string[] extensions, string tempPath, string fileName)
		{
			Assembly execAssembly = assembly;
			Hashtable hsResourcePaths = GetResourceNames( execAssembly, location, extensions);
			foreach( DictionaryEntry entry in hsResourcePaths)
			{
				if( tempPath == null)
					tempPath = Path.GetTempPath();

				string locationPath = GetResourcePath( location, new string[0]);
				string fullLocationPath = Path.Combine( tempPath, locationPath);
				string fileNamePath = Path.Combine( fullLocationPath, (string)entry.Value);

				string resourceFullName = (string)entry.Key;
				ExtractResourceStream( execAssembly, resourceFullName, fileNamePath);
				if( !string.IsNullOrEmpty( fileName) && resourceFullName.Contains( fileName))
					break;
			}
		}

		/// <summary>
		/// Attributes are searched with inheritance, and only the first one found is used.
		/// </summary>
		public static TestSolution GetTestSolution( MethodBase testMethod)
		{
			TestSolutionAttribute[] attributes = (TestSolutionAttribute[])testMethod.GetCustomAttributes( typeof( TestSolutionAttribute), true);
			if( attributes.Length == 0)
				return null;
			
			TestSolutionAttribute attribute = attributes[0];
			
			return TestSolution.FromAttribute( attribute);
		}

		public static string PrepareTestSolution( MethodBase testMethod)
		{
			if( testMethod == null)
				return string.Empty;
			
			TestSolution solution = GetTestSolution( testMethod);
			if( solution == null)
				return string.Empty;			
			
			// The resources are read from the assembly of the type the method was reflected from.
			Assembly assembly = testMethod.ReflectedType.Assembly;
			solution.SetUp( assembly);
			
			return solution.FilePath;
		}

		/// <summary>
		/// Builds a fresh TestSolution from the attribute and calls TearDown on it.
		/// </summary>
		public static void CleanUpTestSolution( MethodBase testMethod)
		{
			if( testMethod == null)
				return;

			TestSolution solution = GetTestSolution( testMethod);
			if( solution == null)
				return;

			solution.TearDown();
		}
		
		/// <summary>
		/// Deletes the folder recursively and ignores any exception raised while deleting.
		/// </summary>
		public static void DeleteTestSolution( string folderPath)
		{
			if( Directory.Exists( folderPath))
			{
				try
				{
					Directory.Delete( folderPath, true);
				}
				catch
				{					
				}
			}
		}
		
		/// <summary>
		/// Creates any missing folders and overwrites an existing file. It copies in 1 KB blocks
		/// until Read returns zero.
		/// </summary>
		public static void ExtractResourceStream( Assembly assembly, string name, string path)
		{
			using( Stream stream = assembly.GetManifestResourceStream( name))
			{
				string directoryPath = Path.GetDirectoryName( path);
				if( !Directory.Exists( directoryPath))
					Directory.CreateDirectory( directoryPath);

				using( FileStream file = new FileStream( path, FileMode.Create, FileAccess.Write))
				{
					int lCount = 0;
					byte[] buffer = new byte[1024];
					do
					{
						lCount = stream.Read( buffer, 0, buffer.Length);
						if( lCount < 0)
							break;

						file.Write( buffer, 0, lCount);
					}
					while( lCount > 0);
					
				}
			}
		}

		/// <summary>
		/// The file is written straight into the temp root under its bare name. The location only
		/// selects the resource and is not part of the output path.
		/// </summary>
		public static void PrepareTestFile( Assembly assembly, string location, string name)
		{
			if( assembly == null)
				throw new ArgumentNullException( "Assembly is null.");

			if( location == null || location.Length == 0)
				throw new ArgumentNullException( "Location is empty.");

			if( name== null || name.Length == 0)
				throw new ArgumentNullException( "Name is empty.");

			Assembly execAssembly = assembly;
			
			string resourceName = FindResourceName( execAssembly, location, name);

			// A missing resource is reported with a general Exception naming the file and the
			// assembly.
			if( resourceName == string.Empty || resourceName.Length == 0)
				throw new Exception( string.Format( "Resource {0} is not found in {1}.", name, assembly.FullName));
			
			string tempPath = Path.GetTempPath();
			string path = Path.Combine( tempPath, name);
			ExtractResourceStream( execAssembly, resourceName, path);
		}

		public static void PrepareTestFiles( Assembly assembly, object fixture)
		{
			if( fixture == null)
				return;

			TestFile[] files = GetTestFiles( fixture.GetType());
			for( int i=0; i < files.Length; i++)
				PrepareTestFile( assembly, files[i].Location, files[i].FileName);
		}
		
		/// <summary>
		/// Builds the same temp-root path that PrepareTestFile writes to. A missing file is
		/// ignored.
		/// </summary>
		public static void DeleteTestFile( string name)
		{
			if( name== null || name.Length == 0)
				throw new ArgumentNullException( "Name is empty.");

			string tempPath = Path.GetTempPath();
			string path = Path.Combine( tempPath, name);
			if( File.Exists( path))
				File.Delete( path);
		}
		
		public static void DeleteTestFiles( object fixture)
		{
			if( fixture == null)
				return;

			TestFile[] files = GetTestFiles( fixture.GetType());
			for( int i=0; i < files.Length; i++)
				DeleteTestFile( files[i].FileName);
		}

		/// <summary>
		/// An empty server name looks up the ProgID on the local machine.
		/// </summary>
		public static Type GetTypeFromProgID(string progID, string serverName)
		{
			Type comType = null;
			if( serverName== null || serverName.Length == 0)
				comType = Type.GetTypeFromProgID( progID);
			else
				comType = Type.GetTypeFromProgID( progID, serverName);

			return comType;
		}

		public static object CreateObject(string progID, string serverName)
		{
			Type comType = GetTypeFromProgID( progID, serverName);
			return Activator.CreateInstance( comType);
		}
		
		public static object GetActiveObject( string progID)
		{
			return Marshal.GetActiveObject( progID);
		}

		/// <summary>
		/// Versions not listed in the switch give an empty string.
		/// </summary>
		public static string VSVersionToString( VisualStudioVersion version)
		{
			switch( version)
			{
				case VisualStudioVersion.VS2002 :
					return "7.0";
				case VisualStudioVersion.VS2003 :
					return "7.1";
				case VisualStudioVersion.VS2005 :
					return "8.0";
				case VisualStudioVersion.VS2008 :
					return "9.0";
				case VisualStudioVersion.VS2010 :
					return "10.0";
				case VisualStudioVersion.VS2012 :
					return "11.0";
			}
			return string.Empty;
		}

		/// <summary>
		/// Each name gets its own TestFile, and all of them share the same path.
		/// </summary>
		public static TestFile[] GetTestProjectFiles( string path, string[] names)
		{
			if( path == null || path.Length == 0)
				return new TestFile[0];

			if( names == null || names.Length == 0)
				return new TestFile[0];

			TestFile[] files = new TestFile[names.Length];
			for( int i=0; i < names.Length; i++)
				files[i] = new TestFile( path, names[i]);

			return files;
		}

		/// <summary>
		/// Calls SetUp on each file in array order. A null assembly or array does nothing.
		/// </summary>
		public static void ExtractTestFiles( Assembly assembly, TestFile[] files)
		{
			if( assembly == null)
				return;

			if( files == null)
				return;

			for( int i=0; i < files.Length; i++)
				files[i].SetUp( assembly);
		}

		public static void DeleteTestFiles( TestFile[] files)
		{
			if( files == null)
				return;

			for( int i=0; i < files.Length; i++)
				files[i].TearDown();
		}
	}
}
