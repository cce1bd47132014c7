/*
 * Wraps Utf8Serializer with file, stream and string helpers for loading and saving serialisable
 * objects. Load and Save catch every exception and report failure as null or false instead.
 * LoadOrNew turns a failed load into a default instance, so callers of these paths never see I/O
 * or format errors.
 */
using System;
using System.IO;

namespace CustomComments
{
    public static class ConfigHelper
    {
        public static TType FromXml<TType>(string xml) where TType : class
        {
            // Unlike the other members, this one catches nothing, so an error while deserialising
            // reaches the caller.
            return Utf8Serializer.Deserialize<TType>(xml);
        }

        public static TType Load<TType>(string filename) where TType : class
        {
            try
            {
                // The using block closes the file even when deserialisation fails; the stream
                // overload leaves closing the stream to its caller.
                using (var stream = new FileStream(filename, FileMode.Open, FileAccess.Read))
                {
                    return Load<TType>(stream);
                }
            }
            catch
            {
                return null;
            }
        }

        public static TType Load<TType>(Stream stream) where TType : class
        {
            try
            {
                return Utf8Serializer.Deserialize<TType>(stream);
            }
            catch
            {
                return null;
            }
        }

        public static TType LoadOrNew<TType>(string filename) where TType : class, new()
        {
            var instance = Load<TType>(filename);
            if (instance == null)
            {
                // A missing file and a corrupt file both lead here, and the caller cannot tell the
                // two apart.
                instance = new TType();
            }
            return instance;
        }

        public static bool Save<TType>(TType instance, Stream stream) where TType : class
        {
            try
            {
                Utf8Serializer.Serialize(instance, stream);
                return true;
            }
            catch
            {
                return false;
            }
        }

        public static bool Save<TType>(TType instance, out String output) where TType : class
        {
            try
            {
                output = Utf8Serializer.Serialize(instance);
                return true;
            }
            catch
            {
                // An out parameter must be assigned on every path, so it is set to null on
                // failure.
                output = null;
                return false;
            }
        }

        public static bool Save<TType>(TType instance, string filename) where TType : class
        {
            try
            {
                // FileMode.Create replaces any existing file by truncating it first. Failures
                // while opening the file are caught here, and failures while serialising are
                // caught inside Save(stream).
                using (var stream = new FileStream(filename, FileMode.Create, FileAccess.ReadWrite))
                {
                    return Save(instance, stream);
                }
            }
            catch
            {
                return false;
            }
        }
    }
}
