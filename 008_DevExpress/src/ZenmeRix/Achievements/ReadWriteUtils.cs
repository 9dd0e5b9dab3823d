/*
 * Converts single typed values to and from XML elements for item classes' Read and Write code.
 * ReadValue parses an element's text by the type code of T and keeps a default when parsing fails;
 * SkipToProperty and SkipAndReadValue first move a reader forward to a named element. WriteValue
 * formats values with invariant culture, or Base64 for byte arrays, and decimals, doubles and
 * floats are parsed back without regard to the current culture.
 */
using System;
using System.Xml;
using System.Xml.Serialization;
using System.Globalization;

namespace DevExpress.ZenmeRix.Achievements
{
    public static class ReadWriteUtils
    {
        public static T ReadValue<T>(XmlReader reader, string name)
        {
            return ReadValue<T>(reader, name, default(T));
        }

        /// <summary>
        /// The reader must be on an element called name, since ReadElementString checks the name
        /// and consumes the element; ReadValue&lt;int&gt;(reader, "count", 5) over the text abc
        /// returns 5.
        /// </summary>
        public static T ReadValue<T>(XmlReader reader, string name, T defaultValue)
        {
            var type = typeof(T);
            TypeCode typeCode = Type.GetTypeCode(type);

            object result = defaultValue;

            string value = reader.ReadElementString(name);

            // Only the listed type codes are parsed; any other type, such as DateTime or char,
            // returns defaultValue after the element has been consumed.
            switch (typeCode)
            {
                case TypeCode.Boolean:
                    {
                        bool val;
                        if (bool.TryParse(value, out val))
                            result = val;
                        break;
                    }

                case TypeCode.Byte:
                    {
                        byte val;
                        if (byte.TryParse(value, out val))
                            result = val;
                        break;
                    }

                case TypeCode.Decimal:
                    {
                        decimal val;
                        if (decimal.TryParse(value, NumberStyles.Number, CultureInfo.InvariantCulture, out val))
                            result = val;
                        break;
                    }

                case TypeCode.Double:
                    {
                        double val;
                        // A new NumberFormatInfo is culture-independent, so 1.5e3 parses as 1500
                        // under any current culture, whereas the integer cases use the current
                        // culture.
                        if (double.TryParse(value, NumberStyles.Number | NumberStyles.AllowExponent, new NumberFormatInfo(), out val))
                            result = val;
                        break;
                    }

                case TypeCode.Int16:
                    {
                        short val;
                        if (short.TryParse(value, out val))
                            result = val;
                        break;
                    }

                case TypeCode.Int32:
                    {
                        int val;
                        if (int.TryParse(value, out val))
                            result = val;
                        break;
                    }

                case TypeCode.Int64:
                    {
                        Int64 val;
                        if (Int64.TryParse(value, out val))
                            result = val;
                        break;
                    }

                case TypeCode.Object:
                    // Byte arrays are read as Base64, and invalid text yields an empty array
                    // instead of defaultValue; other object types keep defaultValue.
                    if (type == typeof(byte[]))
                    {
                        byte[] val;
                        try
                        {
                            val = Convert.FromBase64String(value);
                        }
                        catch
                        {
                            val = new byte[0];
                        }
                        result = val;
                    }
                    break;

                case TypeCode.SByte:
                    {
                        sbyte val;
                        if (sbyte.TryParse(value, out val))
                            result = val;
                        break;
                    }

                case TypeCode.Single:
                    {
                        float val;
                        if (float.TryParse(value, NumberStyles.Float | NumberStyles.AllowThousands, CultureInfo.InvariantCulture, out val))
                            result = val;
                        break;
                    }

                case TypeCode.String:
                    result = value;
                    break;
            }

            return (T)result;
        }

        /// <summary>
        /// Read runs before the first check, so the current node itself is never matched; on
        /// success the reader sits on the matching start element, ready for ReadValue. A null
        /// reader, an empty name or the end of input gives false.
        /// </summary>
        public static bool SkipToProperty(XmlTextReader reader, string name)
        {
            if (reader == null || string.IsNullOrEmpty(name))
                return false;

            while (reader.Read())
            {
                if (reader.NodeType == XmlNodeType.Element
                    && reader.Name == name)
                {
                    return true;
                }
            }

            return false;
        }

        /// <summary>
        /// value stays default(T) when no matching element is found.
        /// </summary>
        public static bool SkipAndReadValue<T>(XmlTextReader reader, string name, out T value)
        {
            value = default(T);

            if (!SkipToProperty(reader, name))
                return false;

            value = ReadValue<T>(reader, name);

            return true;
        }

        public static void WriteValue<T>(XmlWriter writer, string name, T value)
        {
            var type = typeof(T);

            if (type == typeof(byte[]))
            {
                // Any exception, such as the one a null array causes, is swallowed and no element
                // is written.
                try
                {
                    writer.WriteElementString(name, Convert.ToBase64String(value as byte[]));
                }
                catch
                {
                }

                return;
            }

            string formattedValue = string.Empty;

            // IFormattable values use invariant culture, so 1.5 is written as 1.5 even where a
            // comma is the decimal separator; a null value becomes an empty element.
            if (value is IFormattable)
                formattedValue = ((IFormattable)value).ToString(null, CultureInfo.InvariantCulture);
            else if (value != null)
                formattedValue = value.ToString();

            writer.WriteElementString(name, formattedValue);
        }
    }
}
