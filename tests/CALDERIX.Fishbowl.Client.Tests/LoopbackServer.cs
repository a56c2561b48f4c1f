/*
 * Listens on a free loopback port, accepting connections on a background thread and serving each
 * on its own thread. Each connection loops reading length-prefixed messages, adding them to
 * Received, passing them to the handler and writing the answer back with the same framing until
 * the peer closes. Connections counts accepted sockets, so tests can tell whether a client reuses
 * its connection. Dispose stops the listener, which ends the accept loop.
 */
using System;
using System.Collections.Generic;
using System.Net;
using System.Net.Sockets;
using System.Text;
using System.Threading;

namespace CALDERIX.Fishbowl.Client.Tests
{
    /// <summary>
    /// A loopback peer for the clients: reads each message as a 4-byte big-endian length and UTF-8
    /// text, and writes the handler's answer back the same way.
    /// </summary>
    public sealed class LoopbackServer : IDisposable
    {
        /// <summary>
        /// Port 0 lets the operating system choose a free port; Port reads it back after Start.
        /// </summary>
        private readonly TcpListener listener = new TcpListener(IPAddress.Loopback, 0);
        private readonly Func<string, string> handler;
        /// <summary>
        /// Filled from several serve threads, so each write locks on the list itself.
        /// </summary>
        public readonly List<string> Received = new List<string>();
        /// <summary>
        /// A public field so Interlocked can increment it by reference.
        /// </summary>
        public int Connections;

        public LoopbackServer(Func<string, string> handler)
        {
            this.handler = handler;
            listener.Start();
            // Background threads keep a blocked accept from holding the test process open.
            new Thread(Accept) { IsBackground = true }.Start();
        }

        public int Port => ((IPEndPoint)listener.LocalEndpoint).Port;

        private void Accept()
        {
            // Stopping the listener makes AcceptTcpClient throw, and the catches below end the
            // thread quietly.
            try
            {
                while (true)
                {
                    var client = listener.AcceptTcpClient();
                    Interlocked.Increment(ref Connections);
                    new Thread(() => Serve(client)) { IsBackground = true }.Start();
                }
            }
            catch (SocketException) { }
            catch (ObjectDisposedException) { }
        }

        private void Serve(TcpClient client)
        {
            using (client)
            using (var stream = client.GetStream())
            {
                byte[] prefix;
                // A null prefix means the peer closed the stream, which ends the loop and disposes
                // the connection.
                while ((prefix = Read(stream, 4)) != null)
                {
                    // Big-endian: bytes 00 00 01 2C give 300.
                    int length = prefix[0] << 24 | prefix[1] << 16 | prefix[2] << 8 | prefix[3];
                    // A UTF-8 preamble decodes as U+FEFF, so it is trimmed before the message is
                    // stored and handled.
                    string msg = Encoding.UTF8.GetString(Read(stream, length)).TrimStart('\uFEFF');
                    lock (Received) Received.Add(msg);
                    byte[] reply = Encoding.UTF8.GetBytes(handler(msg));
                    int n = reply.Length;
                    // Each shift moves one byte of the length to the bottom, and the cast keeps
                    // only its low 8 bits, high byte first.
                    stream.Write(new[] { (byte)(n >> 24), (byte)(n >> 16), (byte)(n >> 8), (byte)n }, 0, 4);
                    stream.Write(reply, 0, n);
                }
            }
        }

        private static byte[] Read(NetworkStream stream, int count)
        {
            var buffer = new byte[count];
            for (int read = 0; read < count;)
            {
                int n = stream.Read(buffer, read, count - read);
                // Zero bytes read means the stream ended; a partial read is dropped by returning
                // null.
                if (n == 0) return null;
                read += n;
            }
            return buffer;
        }

        public void Dispose() => listener.Stop();
    }
}
