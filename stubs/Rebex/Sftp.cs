// Stand-in for Rebex.Net's Sftp client (a paid library that is not used here): only the members
// 005_ERAReaderBL calls (Claim.cs, PaySpan.cs, RPA.cs), handing the work to SSH.NET's SftpClient.
// Connect takes "host" (port 22) or "host:port"; the session opens at Login, since SSH.NET
// authenticates while connecting.
using System;
using System.Collections.Generic;
using System.IO;
using Renci.SshNet;

namespace Rebex.Net
{
    public class Sftp : IDisposable
    {
        private string host;
        private int port;
        private SftpClient client;

        public void Connect(string serverName)
        {
            int colon = serverName.LastIndexOf(':');
            host = serverName;
            if (colon > 0 && int.TryParse(serverName.Substring(colon + 1), out port))
                host = serverName.Substring(0, colon);
            else
                port = 22;
        }

        public void Login(string userName, string password)
        {
            client = new SftpClient(host, port, userName, password);
            client.Connect();
        }

        public void ChangeDirectory(string path)
        {
            client.ChangeDirectory(path);
        }

        // The items of the current directory, without "." and "..". SFTP v3 servers report no
        // creation time, so Created is the modification time.
        public List<SftpItem> GetList()
        {
            var items = new List<SftpItem>();
            foreach (var f in client.ListDirectory(client.WorkingDirectory))
                if (f.Name != "." && f.Name != "..")
                    items.Add(new SftpItem(f.Name, f.LastWriteTime, f.LastWriteTime));
            return items;
        }

        public long GetFile(string remotePath, string localPath)
        {
            using (var local = File.Create(localPath))
            {
                client.DownloadFile(remotePath, local);
                return local.Length;
            }
        }

        public void Dispose()
        {
            if (client != null)
            {
                if (client.IsConnected) client.Disconnect();
                client.Dispose();
                client = null;
            }
        }
    }

    public class SftpItem
    {
        internal SftpItem(string name, DateTime created, DateTime modified)
        {
            Name = name;
            Created = created;
            Modified = modified;
        }

        public string Name { get; private set; }
        public DateTime Created { get; private set; }
        public DateTime Modified { get; private set; }
    }
}
