/*
 * Generates client proxy source code in C# or Visual Basic from a WSDL file. The description is
 * read, then imported by a ServiceDescriptionImporter set up for SOAP 1.2 client proxies with
 * properties, both async styles, member ordering and data binding. The import fills a CodeDOM
 * namespace named after the file's folder, and the chosen provider renders the unit to a string.
 * It returns null for an empty path, any import warning or an unrecognized language.
 */
using System.CodeDom;
using System.CodeDom.Compiler;
using System.IO;
using System.Text;
using System.Web.Services.Description;
using System.Xml.Serialization;

using Microsoft.CSharp;
using Microsoft.VisualBasic;

namespace DevExpress.SolriNex.StructuralParser
{
    public class WsdlCodeGenerator
    {
        public const string StrCSharp = "CSharp";
        public const string StrBasic = "Basic";
        
        /// <summary>
        /// Exact, case-sensitive match on StrCSharp or StrBasic; anything else yields null.
        /// </summary>
        private CodeDomProvider GetCodeProvider(string language)
        {
            switch (language)
            {
                case WsdlCodeGenerator.StrCSharp:    return new CSharpCodeProvider();
		        case WsdlCodeGenerator.StrBasic:    return new VBCodeProvider();
		    } 
            return null;
        }

        public string GenerateCodeFromFile(string path, string language)
        {
            if (string.IsNullOrEmpty(path))
                return null;

            ServiceDescription serviceDescription = ServiceDescription.Read(path);

            ServiceDescriptionImporter serviceDescriptionImporter = new ServiceDescriptionImporter();
                serviceDescriptionImporter.ProtocolName = "Soap12";
                serviceDescriptionImporter.AddServiceDescription(serviceDescription, null, null);
                serviceDescriptionImporter.Style = ServiceDescriptionImportStyle.Client;
                serviceDescriptionImporter.CodeGenerationOptions = CodeGenerationOptions.GenerateProperties | CodeGenerationOptions.GenerateNewAsync | CodeGenerationOptions.GenerateOldAsync |
                        CodeGenerationOptions.GenerateOrder | CodeGenerationOptions.EnableDataBinding;

            CodeNamespace codeNamespace = new CodeNamespace();

            // The namespace takes the name of the last folder: "C:\Services\Weather\svc.wsdl"
            // gives dirName "C:\Services\Weather" and the name "Weather". A bare file name leaves
            // the namespace unnamed.
            string dirName = Path.GetDirectoryName(path);
            if (!string.IsNullOrEmpty(dirName))
            {
                string fileName = Path.GetFileName(dirName);
                if (!string.IsNullOrEmpty(fileName))
                    codeNamespace.Name = fileName;
            }

            CodeCompileUnit codeUnit = new CodeCompileUnit();
            codeUnit.Namespaces.Add(codeNamespace);

            // Any warning flag, even a minor one, discards the imported code and yields null.
            ServiceDescriptionImportWarnings warnings = serviceDescriptionImporter.Import(codeNamespace, codeUnit);
            if (warnings != 0)
                return null;

            // The language is checked only after the import, so an unrecognized language still
            // reads and imports the file before returning null.
            CodeDomProvider codeProvider = GetCodeProvider(language);
            if (codeProvider == null)
                return null;
            StringBuilder sb = new StringBuilder();
            StringWriter stringWriter = new StringWriter(sb);
            CodeGeneratorOptions codeGeneratorOptions = new CodeGeneratorOptions();
            codeProvider.GenerateCodeFromCompileUnit(codeUnit, stringWriter, codeGeneratorOptions);

            return sb.ToString();
        }
    }
}
