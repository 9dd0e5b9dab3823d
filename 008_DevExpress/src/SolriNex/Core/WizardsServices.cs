/*
 * Launches Visual Studio wizards: a plug-in project wizard, add-item wizards driven by .vsz files,
 * and new-project wizards from a given .vsz. InitializeService reads the C# and Visual Basic
 * template folders from the solution object and FinalizeService empties them, so
 * LaunchStandardPlugInWizard depends on the service being initialized. With custom parameters, the
 * .vsz lines are copied to a temporary file with one Param= line appended per parameter. The
 * wizard runs on that copy, which is deleted after LaunchWizard returns. Each LaunchWizard call
 * passes a seven-element array headed by a wizard-type GUID.
 */
using System;
using System.Collections.Specialized;
using System.IO;
using EnvDTE;
using Microsoft.Win32;
using System.Reflection;

using DevExpress.SolriNex.Diagnostics.Wizards;
using WizardsLog = DevExpress.SolriNex.Diagnostics.Wizards.Log;

namespace DevExpress.SolriNex.Core
{
	public sealed class WizardsServices : Service
	{
		/// <summary>
		/// File names of .vsz wizard descriptions; LaunchStandardPlugInWizard joins _StandardVSZ to
		/// the C# item template folder.
		/// </summary>
		const string _FormDesignerVSZ = "CR.FormDesignerItemWizard.vsz";
		const string _OptionsPageVSZ = "CR.OptionsPageItemWizard.vsz";
		const string _PullDownVSZ = "CR.PullDownDesignerItemWizard.vsz";
		const string _StandardVSZ = "CR.StandardPlugInItemWizard.vsz";
		const string _ToolWindowVSZ = "CR.ToolWindowItemWizard.vsz";
		const string _ProjectVSZ = "CR.SolriNexProjectWizard.vsz";
		const string PROGID_SolriNexProjectWizard = "DevExpress.SolriNex.Wizards.SolriNexProjectWizard";

		/// <summary>
		/// Template folders read in InitializeService. They are null before it runs, and empty
		/// after FinalizeService or when reading that language's folders failed.
		/// </summary>
		string _CSharpProjectItemsPath;
		string _CSharpProjectsPath;
		string _BasicProjectItemsPath;
		string _BasicProjectsPath;

		internal WizardsServices() : base()
		{
		}
		/// <summary>
		/// Asks the solution, cast to EnvDTE._Solution, for the item and project template folders
		/// of each language, keyed by the GUID passed in each call.
		/// </summary>
		protected internal override void InitializeService(InitializeCause cause)
		{
			EnvDTE.DTE dte = SolriNex.ApplicationObject;
			EnvDTE.Solution solution = dte.Solution;

			// Each language has its own try block, so a failure for one leaves the other's folders
			// intact. Any exception empties both of that language's paths and logs a warning
			// instead of failing initialization.
			try
			{
			_CSharpProjectItemsPath = ((EnvDTE._Solution)solution).ProjectItemsTemplatePath("{FAE04EC0-301F-11D3-BF4B-00C04F79EFBC}");
			_CSharpProjectsPath = ((EnvDTE._Solution)solution).get_TemplatePath("{FAE04EC0-301F-11D3-BF4B-00C04F79EFBC}");
		}
			catch
			{
				WizardsLog.SendWarning("Visual C#.NET is not installed.");
				_CSharpProjectItemsPath = string.Empty;
				_CSharpProjectsPath = string.Empty;
			}

			try
			{
			_BasicProjectItemsPath = ((EnvDTE._Solution)solution).ProjectItemsTemplatePath("{F184B08F-C81C-45F6-A57F-5ABD9991F28F}");
			_BasicProjectsPath = ((EnvDTE._Solution)solution).get_TemplatePath("{F184B08F-C81C-45F6-A57F-5ABD9991F28F}");
		}
			catch
			{
				WizardsLog.SendWarning("Visual Basic.NET is not installed.");
				_BasicProjectItemsPath = string.Empty;
				_BasicProjectsPath = string.Empty;
			}

			WizardsLog.SendMsg("WizardsServices initialized.");
		}
		/// <summary>
		/// Clears the four folders to empty strings rather than null, so Path.Combine in the launch
		/// helpers still accepts them after finalization.
		/// </summary>
		protected internal override void FinalizeService(FinalizeCause cause)
		{
			_CSharpProjectItemsPath = string.Empty;
			_BasicProjectItemsPath = string.Empty;
			_CSharpProjectsPath = string.Empty;
			_BasicProjectsPath = string.Empty;

			WizardsLog.SendMsg("WizardsServices is finalized.");
		}
		protected internal override string Name
		{
			get { return "Wizards"; }
		}
		/// <summary>
		/// On Visual Studio 2005 or later the wizard comes from a separately loaded assembly
		/// through INewPlugInLauncher; on older versions a temporary .vsz is written and run with
		/// LaunchWizard.
		/// </summary>
		public void LaunchSolriNexPlugInWizard()
		{
			if(SolriNex.VSSettings.VersionAtLeast(VisualStudioVersion.VS2005))
			{
				// LoadWithPartialName returns null instead of throwing when the assembly can't be
				// found, hence the null check. Each failure on this path is logged and ends the
				// method without launching anything.
				Assembly wizardsAssembly = Assembly.LoadWithPartialName("DevExpress.ZenmeRix.Wizards80");
				if(wizardsAssembly == null)
				{
					WizardsLog.SendError("Could not load wizards assembly.");
					return;
				}
				Type launcherType = wizardsAssembly.GetType("DevExpress.ZenmeRix.Wizards80.NewPlugInLauncher");
				if(launcherType == null)
				{
					WizardsLog.SendError("Could not find 'New Plug-in' launcher.");
					return;
				}
				INewPlugInLauncher newPlugIn;
				// The cast sits inside the try as well, so a type that doesn't implement
				// INewPlugInLauncher is logged like a failed construction.
				try
				{
					newPlugIn = (INewPlugInLauncher)Activator.CreateInstance(launcherType);
				}
				catch(Exception e)
				{
					WizardsLog.SendException("Exception occurred while attempting to create 'New Plug-in' launcher.", e);
					return;
				}
				// Launch is outside the try, so exceptions it raises reach the caller.
				newPlugIn.Launch(SolriNex.ApplicationObject);
			}
			else
			{
				// Stays empty when no solution is open; otherwise it is the solution's folder,
				// e.g. FullName C:\Work\App.sln gives C:\Work.
				string currentSolutionPath = string.Empty;
				EnvDTE.Solution solution = SolriNex.ApplicationObject.Solution;
				if(solution.IsOpen)
					currentSolutionPath = Path.GetDirectoryName(solution.FullName);
	
				// GetTempFileName creates a zero-byte file with a unique name, which the four
				// lines below fill as a minimal wizard description.
				string tempName = Path.GetTempFileName();
				StringCollection fileContents = new StringCollection();
				fileContents.Add("VSWIZARD 7.0");
				fileContents.Add("Wizard=DevExpress.SolriNex.Wizards.SolriNexProjectWizard");
				fileContents.Add("Param=<unknown language>");
				fileContents.Add("Param=<unknown project name>");
				SolriNex.File.WriteTextFile(tempName, fileContents);
				// Same order as LaunchNewProjectWizard's array: GUID, project name, the solution
				// folder in the local-directory slot, installation directory, exclusive false,
				// solution name and run-silent false.
				object[] arrayOfParams = new object[7]{
										  "{0F90E1D0-4999-11D1-B6D1-00A0C90F2744}",
										  string.Empty,
										  currentSolutionPath,
										  string.Empty,
										  false,
										  string.Empty,
										  false};
				SolriNex.ApplicationObject.LaunchWizard(tempName, ref arrayOfParams);
				File.Delete(tempName);
			}
		}
		/// <summary>
		/// Joins the C# item template folder with the standard plug-in .vsz and runs it silently;
		/// if that folder is empty, the combined path is just the file name.
		/// </summary>
		public void LaunchStandardPlugInWizard(Project aProject, string aItemLocation, string aItemName)
		{
			LaunchAddItemWizard(Path.Combine(_CSharpProjectItemsPath, _StandardVSZ), aProject, aItemLocation, aItemName, true);
		}
		public void LaunchStandardPlugInWizard(Project aProject, string aItemLocation, string aItemName, object[] aCustomParams)
		{
			LaunchAddItemWizard(Path.Combine(_CSharpProjectItemsPath, _StandardVSZ), aProject, aItemLocation, aItemName, true, aCustomParams);
		}
		/// <summary>
		/// Checks run in the order null, empty, missing file, null parameters, so a missing .vsz is
		/// reported before a null parameter array. The wizard then runs on a temporary copy of the
		/// .vsz.
		/// </summary>
		public void LaunchAddItemWizard(string aVSZFileName, string aProjectName, ProjectItems aProjectItems, string aItemLocation, string aItemName, string aProjectInstallDirectory, bool aRunSilent, object[] aCustomParams)
		{
			if (aVSZFileName == null) 
				throw new ArgumentNullException("aVSZFileName");
			if (aVSZFileName == string.Empty) 
				throw new ArgumentException("aVSZFileName cannot be empty.");
			if (!File.Exists(aVSZFileName))
				throw new FileNotFoundException("aVSZFileName not found.", aVSZFileName);
			if (aCustomParams == null) 
				throw new ArgumentNullException("aCustomParams");
			
			string tempFileName = Path.GetTempFileName();
			StringCollection wizardFile = SolriNex.File.ReadTextFile(aVSZFileName);
			// ToString is called on every element, so none may be null. For { "Foo", 3 } the copy
			// ends with Param=Foo then Param=3; an empty array leaves the copy's lines unchanged.
			for(int i = 0; i < aCustomParams.Length; i++)
				wizardFile.Add("Param=" + aCustomParams[i].ToString());
			SolriNex.File.WriteTextFile(tempFileName, wizardFile);
			// The wizard-type GUID here differs from the one LaunchNewProjectWizard passes; the
			// remaining six entries follow this method's parameter order.
			object[] arrayOfParams = new object[7]{
													   "{0F90E1D1-4999-11D1-B6D1-00A0C90F2744}",
													   aProjectName,
													   aProjectItems,
													   aItemLocation,
													   aItemName,
													   aProjectInstallDirectory,
													   aRunSilent};
			// Only the temporary copy is deleted; the original .vsz is only read.
			SolriNex.ApplicationObject.LaunchWizard(tempFileName, ref arrayOfParams);
			File.Delete(tempFileName);
		}
		/// <summary>
		/// Without custom parameters no copy is needed, so LaunchWizard runs on the given .vsz
		/// directly.
		/// </summary>
		public void LaunchAddItemWizard(string aVSZFileName, string aProjectName, ProjectItems aProjectItems, string aItemLocation, string aItemName, string aProjectInstallDirectory, bool aRunSilent)
		{
			if (aVSZFileName == null) 
				throw new ArgumentNullException("aVSZFileName");
			if (aVSZFileName == string.Empty) 
				throw new ArgumentException("aVSZFileName cannot be empty.");
			if (!File.Exists(aVSZFileName))
				throw new FileNotFoundException("aVSZFileName not found.", aVSZFileName);
			
			object[] arrayOfParams = new object[7]{
													   "{0F90E1D1-4999-11D1-B6D1-00A0C90F2744}",
													   aProjectName,
													   aProjectItems,
													   aItemLocation,
													   aItemName,
													   aProjectInstallDirectory,
													   aRunSilent};
			SolriNex.ApplicationObject.LaunchWizard(aVSZFileName, ref arrayOfParams);
		}
		/// <summary>
		/// The Project overloads below unpack the project's Name and ProjectItems and forward to
		/// one of the two string-based overloads above.
		/// </summary>
		public void LaunchAddItemWizard(string aVSZFileName, Project aProject, string aItemLocation, string aItemName, string aProjectInstallDirectory, bool aRunSilent, object[] aCustomParams)
		{
			if (aProject == null) 
				throw new ArgumentNullException("aProject");
			LaunchAddItemWizard(aVSZFileName, aProject.Name, aProject.ProjectItems, aItemLocation, aItemName, aProjectInstallDirectory, aRunSilent, aCustomParams);
		}
		public void LaunchAddItemWizard(string aVSZFileName, Project aProject, string aItemLocation, string aItemName, string aProjectInstallDirectory, bool aRunSilent)
		{
			if (aProject == null) 
				throw new ArgumentNullException("aProject");
			LaunchAddItemWizard(aVSZFileName, aProject.Name, aProject.ProjectItems, aItemLocation, aItemName, aProjectInstallDirectory, aRunSilent);
		}
		public void LaunchAddItemWizard(string aVSZFileName, Project aProject, string aItemLocation, string aItemName, bool aRunSilent, object[] aCustomParams)
		{
			LaunchAddItemWizard(aVSZFileName, aProject.Name, aProject.ProjectItems, aItemLocation, aItemName, string.Empty, aRunSilent, aCustomParams);
		}
		public void LaunchAddItemWizard(string aVSZFileName, Project aProject, string aItemLocation, string aItemName, bool aRunSilent)
		{
			LaunchAddItemWizard(aVSZFileName, aProject.Name, aProject.ProjectItems, aItemLocation, aItemName, string.Empty, aRunSilent);
		}
		/// <summary>
		/// The item name comes from the location, so C:\Src\MyPlugIn.cs gives MyPlugIn. The
		/// installation directory is empty, and the overloads without aRunSilent pass false.
		/// </summary>
		public void LaunchAddItemWizard(string aVSZFileName, Project aProject, string aItemLocation, bool aRunSilent, object[] aCustomParams)
		{
			LaunchAddItemWizard(aVSZFileName, aProject.Name, aProject.ProjectItems, aItemLocation, Path.GetFileNameWithoutExtension(aItemLocation), string.Empty, aRunSilent, aCustomParams);
		}
		public void LaunchAddItemWizard(string aVSZFileName, Project aProject, string aItemLocation, bool aRunSilent)
		{
			LaunchAddItemWizard(aVSZFileName, aProject.Name, aProject.ProjectItems, aItemLocation, Path.GetFileNameWithoutExtension(aItemLocation), string.Empty, aRunSilent);
		}
		public void LaunchAddItemWizard(string aVSZFileName, Project aProject, string aItemLocation, object[] aCustomParams)
		{
			LaunchAddItemWizard(aVSZFileName, aProject.Name, aProject.ProjectItems, aItemLocation, Path.GetFileNameWithoutExtension(aItemLocation), string.Empty, false, aCustomParams);
		}
		public void LaunchAddItemWizard(string aVSZFileName, Project aProject, string aItemLocation)
		{
			LaunchAddItemWizard(aVSZFileName, aProject.Name, aProject.ProjectItems, aItemLocation, Path.GetFileNameWithoutExtension(aItemLocation), string.Empty, false);
		}

		/// <summary>
		/// Uses the same temporary-copy scheme as the add-item overload with custom parameters. An
		/// empty vszFileName gets no separate check: File.Exists returns false for it, so it ends
		/// in FileNotFoundException.
		/// </summary>
		public void LaunchNewProjectWizard(string vszFileName, string projectName, string localDirectory, string installationDirectory, bool exclusive, string solutionName, bool runSilent, object[] customParams)
		{
			if(vszFileName == null) throw new ArgumentNullException("vszFileName");
			if(!File.Exists(vszFileName)) throw new FileNotFoundException("File not found", vszFileName);
			if(customParams == null) throw new ArgumentNullException("customParams");
            
			string tempFileName = Path.GetTempFileName();
			StringCollection wizardFile = SolriNex.File.ReadTextFile(vszFileName);
			for(int i = 0 ; i<customParams.Length; i++)
				wizardFile.Add("Param=" + customParams[i].ToString());
			SolriNex.File.WriteTextFile(tempFileName, wizardFile);

			// The first element is the new-project wizard type GUID, the same one used by
			// LaunchSolriNexPlugInWizard.
			object[] arrayOfParams = new object[7]{
													   "{0F90E1D0-4999-11D1-B6D1-00A0C90F2744}",
													   projectName,
													   localDirectory,
													   installationDirectory,
													   exclusive,
													   solutionName,
													   runSilent};
					
			SolriNex.ApplicationObject.LaunchWizard(tempFileName, ref arrayOfParams);	
			File.Delete(tempFileName);
		}
		/// <summary>
		/// Runs the given .vsz directly, with no temporary copy.
		/// </summary>
		public void LaunchNewProjectWizard(string vszFileName, string projectName, string localDirectory, string installationDirectory, bool exclusive, string solutionName, bool runSilent)
		{
			if(vszFileName == null) throw new ArgumentNullException("vszFileName");
			if(!File.Exists(vszFileName)) throw new FileNotFoundException("File not found", vszFileName);
			
			// This overload passes the same new-project GUID as the overload above.
			object[] arrayOfParams = new object[7]{
													   "{0F90E1D0-4999-11D1-B6D1-00A0C90F2744}",
													   projectName,
													   localDirectory,
													   installationDirectory,
													   exclusive,
													   solutionName,
													   runSilent};
					
			SolriNex.ApplicationObject.LaunchWizard(vszFileName, ref arrayOfParams);	
		}
	}
}
