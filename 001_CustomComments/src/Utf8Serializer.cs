/*
 * Wraps XmlSerializer to move objects to and from XML in streams or strings. The string form is
 * built by writing to a memory stream, so it carries the same declaration and indentation as a
 * written stream.
 */
using System.IO;
using System.Text;
using System.Xml;
using System.Xml.Serialization;

namespace CustomComments
{
    /// <summary>
    /// Reads and writes objects as UTF-8 XML.
    /// </summary>
    public static class Utf8Serializer
    {
        /// <summary>
        /// Passing false leaves out the byte order mark, so a string decoded from the written bytes
        /// starts with the XML declaration and not a BOM character.
        /// </summary>
        private static readonly Encoding Utf8 = new UTF8Encoding(false);

        public static TType Deserialize<TType>(string xml) where TType : class
        {
            using (var reader = new StringReader(xml))
            {
                return (TType) new XmlSerializer(typeof(TType)).Deserialize(reader);
            }
        }

        public static TType Deserialize<TType>(Stream stream) where TType : class
        {
            return (TType) new XmlSerializer(typeof(TType)).Deserialize(stream);
        }

        public static void Serialize<TType>(TType instance, Stream stream) where TType : class
        {
            // CloseOutput defaults to false, so the caller's stream stays open. Disposing the
            // writer flushes it, and the string overload relies on that before it reads the
            // buffer.
            using (var writer = XmlWriter.Create(stream, new XmlWriterSettings { Encoding = Utf8, Indent = true }))
            {
                new XmlSerializer(typeof(TType)).Serialize(writer, instance);
            }
        }

        public static string Serialize<TType>(TType instance) where TType : class
        {
            using (var stream = new MemoryStream())
            {
                Serialize(instance, stream);
                return Utf8.GetString(stream.ToArray());
            }
        }
    }
}
