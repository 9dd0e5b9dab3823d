/*
 * Produces typed DataSet source code in C# or Visual Basic from an XSD schema. The file overloads
 * read the schema text and pass it to GenerateDataSetFromXsd. That method fills a CodeDOM unit
 * with TypedDataSetGenerator and renders it with the chosen provider into the caller's writer or
 * into a returned string. An unknown language writes nothing, so the string overload then returns
 * an empty string.
 */
using System;
using System.CodeDom;
using System.CodeDom.Compiler;
using System.Data.Design;
using System.IO;
using System.Text;

using Microsoft.CSharp;
using Microsoft.VisualBasic;

namespace DevExpress.SolriNex.StructuralParser
{
	public class SchemaGenerator
    {
        public const string StrCSharp = "CSharp";
        public const string StrBasic = "Basic";

        /// <summary>
        /// Reads the whole file with Encoding.Default; StreamReader still honors a byte order mark
        /// if the file has one.
        /// </summary>
        private string GetXsdCode(string xsdFile)
        {
            String xsdCode = String.Empty;
            using (StreamReader sr = new StreamReader(xsdFile, Encoding.Default))
                xsdCode = sr.ReadToEnd();
            return xsdCode;
        }

        private CodeDomProvider GetCodeProvider(string language)
        {
            switch (language)
            {
                case SchemaGenerator.StrCSharp: 			                    return new CSharpCodeProvider();
                case SchemaGenerator.StrBasic: 			                        return new VBCodeProvider();
            }
            return null;
        }

        public void GenerateDataSetFromFile(string xsdFile, StreamWriter writer, string language)
        {
            GenerateDataSetFromXsd(GetXsdCode(xsdFile), writer, language);
        }

        public string GenerateDataSetFromFile(string xsdFile, string language)
        {
            StringBuilder buffer = new StringBuilder();            
            StringWriter writer = new StringWriter(buffer);
            GenerateDataSetFromXsd(GetXsdCode(xsdFile), writer, language);
            return buffer.ToString();
        }

        public void GenerateDataSetFromXsd(string xsdCode, TextWriter writer, string language)
        {
            CodeDomProvider codeGenerator = GetCodeProvider(language);
            if (codeGenerator == null)
                return;
            CodeCompileUnit unit = new CodeCompileUnit();
            // The generated types go into a namespace with an empty name, which is inserted at the
            // front of the unit's namespace list before rendering.
            CodeNamespace wrapNS = new CodeNamespace(String.Empty);
            TypedDataSetGenerator.Generate(xsdCode, unit, wrapNS, codeGenerator);
            unit.Namespaces.Insert(0, wrapNS);
            CodeGeneratorOptions options = new CodeGeneratorOptions();
            codeGenerator.GenerateCodeFromCompileUnit(unit, writer, options);
        }
    }
}
