/*
 * Sends request strings to the server and returns its replies, framing each one with a 4-byte
 * big-endian byte count. sendString and sendStringAsync follow the same path: connect if no stream
 * exists yet, write the prefix and body, flush, then read the 4-byte reply length and exactly that
 * many bytes. Both methods use the same client and stream fields. Dispose clears those fields, so
 * the next send opens a new connection.
 */
using System;
using System.IO;
using System.Net.Sockets;
using System.Text;
using System.Threading.Tasks;

namespace CALDERIX.Fishbowl.Client.Common
{
    /// <summary>
    /// One TCP socket to the server. Each message goes out as a 4-byte length followed by its UTF-8
    /// bytes, and the reply comes back framed the same way. The socket opens on the first send and
    /// stays open, so several exchanges can share it.
    /// </summary>
    public class FishbowlTCPConnection : IDisposable
    {
        // The server reads and writes the length prefix in network (big-endian) order.
        private const Endianness ByteOrder = Endianness.BigEndian;

        private readonly string host;
        private readonly int port;
        private TcpClient client;
        private NetworkStream stream;

        /// <summary>
        /// Set at the start of every send, before any connect or write, so it records the attempt
        /// even when that send then throws.
        /// </summary>
        public DateTime? LastUsage { get; private set; }

        public FishbowlTCPConnection(string host, int port)
        {
            this.host = host;
            this.port = port;
        }

        public string sendString(string msg)
        {
            LastUsage = DateTime.Now;
            // A null stream means no connection has been opened yet, or Dispose has run since the
            // last one; either way a new socket is opened here.
            if (stream == null)
            {
                client = new TcpClient();
                client.Connect(host, port);
                stream = client.GetStream();
            }
            byte[] data = Encoding.UTF8.GetBytes(msg);
            // The prefix counts UTF-8 bytes, not characters: "é" is one character but two bytes,
            // so it is sent with a length of 2.
            stream.Write(LengthPrefix(data.Length), 0, 4);
            stream.Write(data, 0, data.Length);
            stream.Flush();

            // A single Read may return fewer bytes than asked for, so both the prefix and the body
            // are read through ReadExactly.
            int length = ReadLength(ReadExactly(4));
            return Encoding.UTF8.GetString(ReadExactly(length));
        }

        public async Task<string> sendStringAsync(string msg)
        {
            LastUsage = DateTime.Now;
            if (stream == null)
            {
                client = new TcpClient();
                await client.ConnectAsync(host, port);
                stream = client.GetStream();
            }
            byte[] data = Encoding.UTF8.GetBytes(msg);
            await stream.WriteAsync(LengthPrefix(data.Length), 0, 4);
            await stream.WriteAsync(data, 0, data.Length);
            await stream.FlushAsync();

            int length = ReadLength(await ReadExactlyAsync(4));
            return Encoding.UTF8.GetString(await ReadExactlyAsync(length));
        }

        private static byte[] LengthPrefix(int length)
        {
            byte[] prefix = BitConverter.GetBytes(length);
            // BitConverter uses the machine's byte order, so the bytes are reversed when that
            // differs from ByteOrder. On a little-endian machine, 300 comes out as 2C 01 00 00 and
            // is sent as 00 00 01 2C.
            if (BitConverter.IsLittleEndian != (ByteOrder == Endianness.LittleEndian)) Array.Reverse(prefix);
            return prefix;
        }

        private static int ReadLength(byte[] prefix)
        {
            // The same test reverses the received bytes in place before decoding. For example, 00
            // 00 01 2C becomes 2C 01 00 00, which reads back as 300.
            if (BitConverter.IsLittleEndian != (ByteOrder == Endianness.LittleEndian)) Array.Reverse(prefix);
            return BitConverter.ToInt32(prefix, 0);
        }

        private byte[] ReadExactly(int count)
        {
            byte[] buffer = new byte[count];
            for (int read = 0; read < count;)
            {
                int n = stream.Read(buffer, read, count - read);
                // Read returns 0 only at end of stream, so this stops a short reply from looping
                // forever.
                if (n == 0) throw new IOException("The server closed the connection before the whole reply arrived.");
                read += n;
            }
            return buffer;
        }

        private async Task<byte[]> ReadExactlyAsync(int count)
        {
            byte[] buffer = new byte[count];
            for (int read = 0; read < count;)
            {
                int n = await stream.ReadAsync(buffer, read, count - read);
                if (n == 0) throw new IOException("The server closed the connection before the whole reply arrived.");
                read += n;
            }
            return buffer;
        }

        public void Dispose()
        {
            stream?.Dispose();
            client?.Close();
            // Clearing the fields makes the next sendString or sendStringAsync call open a new
            // connection instead of using the disposed stream.
            stream = null;
            client = null;
        }
    }
}
