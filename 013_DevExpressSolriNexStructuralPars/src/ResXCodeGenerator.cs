/*
 * Turns a .resx file into the source text of a strongly typed resource class in C# or Visual
 * Basic. The input is copied to a temporary file, StronglyTypedResourceBuilder builds a CodeDOM
 * unit from the copy, and the chosen provider renders that unit into a string. It returns null for
 * an unrecognized language, an empty input file or a null unit.
 */
using System.CodeDom;
using System.CodeDom.Compiler;
using System.IO;
using System.Resources.Tools;
using System.Text;

using Microsoft.CSharp;
using Microsoft.VisualBasic;

namespace DevExpress.SolriNex.StructuralParser
{
    class ResXCodeGenerator
    {
        public const string StrCSharp = "CSharp";
        public const string StrBasic = "Basic";
        
        /// <summary>
        /// Matching is exact and case-sensitive against StrCSharp and StrBasic; any other value
        /// yields null, and callers treat that as "no output".
        /// </summary>
        private CodeDomProvider GetCodeProvider(string language)
        {
            switch (language)
            {
                case ResXCodeGenerator.StrCSharp:    return new CSharpCodeProvider();
		        case ResXCodeGenerator.StrBasic:    return new VBCodeProvider();
		    } 
            return null;
        }

        public string GenerateFromFile(string resXFile, string language)
        {
            CodeDomProvider codeProvider = GetCodeProvider(language);
            if (codeProvider == null)
                return null;

            FileInfo resXFileInfo = new FileInfo(resXFile);            
            if (resXFileInfo.Length == 0)
                return null;

            string tempFileName = Path.GetTempFileName();

            try
            {
                File.Copy(resXFile, tempFileName, true);

                // For "Strings.resx" this gives "Strings". It is passed as the base name,
                // "Resources" is passed as the generated namespace, and false requests a public
                // class rather than an internal one.
                string projectResourcesNamespace = Path.GetFileNameWithoutExtension(resXFile);
                string[] unmatchable;

                CodeCompileUnit resourcesUnit = StronglyTypedResourceBuilder.Create(tempFileName,
                    projectResourcesNamespace, "Resources", codeProvider, false, out unmatchable);
                if (resourcesUnit == null)
                    return null;

                StringBuilder sb = new StringBuilder();
                StringWriter stringWriter = new StringWriter(sb);
                CodeGeneratorOptions codeGeneratorOptions = new CodeGeneratorOptions();
                codeProvider.GenerateCodeFromCompileUnit(resourcesUnit, stringWriter, codeGeneratorOptions);

                return sb.ToString();
            }
            finally
            {
                // Runs after every return and on exceptions, so the temporary copy is removed once
                // it has been created.
                File.Delete(tempFileName);
            }
        }
    }
}
