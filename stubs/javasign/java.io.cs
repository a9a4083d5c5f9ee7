// Stand-in for IKVM's java.io streams (IKVM.OpenJDK.Core) as Facturae.vb uses them:
// FileInputStream, BufferedInputStream, ByteArrayInputStream and FileOutputStream, each one
// over a System.IO stream.
using System;
using System.IO;

namespace java.io
{
    public abstract class InputStream
    {
        internal readonly Stream BaseStream;

        internal InputStream(Stream stream)
        {
            BaseStream = stream;
        }

        internal byte[] ReadAllBytes()
        {
            using (var buffer = new MemoryStream())
            {
                BaseStream.CopyTo(buffer);
                return buffer.ToArray();
            }
        }

        internal void Close()
        {
            BaseStream.Dispose();
        }
    }

    public class FileInputStream : InputStream
    {
        /// <summary>
        /// A missing or unreadable file throws System.IO's FileNotFoundException or IOException
        /// here, where Java's FileInputStream throws java.io.FileNotFoundException.
        /// </summary>
        public FileInputStream(string name)
            : base(new FileStream(name, FileMode.Open, FileAccess.Read, FileShare.Read))
        {
        }
    }

    public class BufferedInputStream : InputStream
    {
        public BufferedInputStream(InputStream @in)
            : base(new BufferedStream(@in.BaseStream))
        {
        }
    }

    public class ByteArrayInputStream : InputStream
    {
        public ByteArrayInputStream(byte[] buf)
            : base(new MemoryStream(buf, false))
        {
        }
    }

    public abstract class OutputStream : IDisposable
    {
        internal readonly Stream BaseStream;

        internal OutputStream(Stream stream)
        {
            BaseStream = stream;
        }

        public void Dispose()
        {
            BaseStream.Flush();
            BaseStream.Dispose();
        }
    }

    public class FileOutputStream : OutputStream
    {
        public FileOutputStream(string name)
            : base(new FileStream(name, FileMode.Create, FileAccess.Write, FileShare.None))
        {
        }
    }
}
