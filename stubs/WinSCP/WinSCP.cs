// Stands in for WinSCP's .NET assembly (Session, SessionOptions, TransferOptions): an upload copies the files into the
// folder PELVETOR_WINSCP_DIR (default: temp/pelvetor-winscp), below it <host>/<remote path>, and reports each transfer.
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;

namespace WinSCP
{
    /// <summary>
    /// Unlike WinSCP, this stub neither requires a host key fingerprint for SFTP or SCP nor refuses
    /// to open a session that is already open.
    /// </summary>
    public enum Protocol { Sftp = 0, Scp = 1, Ftp = 2, Webdav = 3, S3 = 4 }
    public enum FtpMode { Passive = 0, Active = 1 }
    public enum FtpSecure { None = 0, Implicit = 1, Explicit = 3 }
    public enum TransferMode { Binary = 0, Ascii = 1, Automatic = 2 }

    public sealed class SessionOptions
    {
        public Protocol Protocol { get; set; }
        public string HostName { get; set; }
        public int PortNumber { get; set; }
        public string UserName { get; set; }
        public string Password { get; set; }
        public FtpMode FtpMode { get; set; }
        public FtpSecure FtpSecure { get; set; }
        public string SshHostKeyFingerprint { get; set; }
        public bool GiveUpSecurityAndAcceptAnySshHostKey { get; set; }
        public int TimeoutInMilliseconds { get; set; } = 15000;
    }

    public sealed class TransferOptions
    {
        public TransferMode TransferMode { get; set; } = TransferMode.Binary;
        public string FileMask { get; set; }
    }

    public class SessionRemoteException : Exception
    {
        public SessionRemoteException(string message) : base(message) { }
    }

    public sealed class TransferEventArgs : EventArgs
    {
        internal TransferEventArgs(string fileName, string destination) { FileName = fileName; Destination = destination; }
        public string FileName { get; }
        public string Destination { get; }
        /// <summary>
        /// Always null in this stub, whereas WinSCP sets it to the error of a failed transfer.
        /// </summary>
        public SessionRemoteException Error => null;
    }

    public sealed class TransferOperationResult
    {
        internal TransferOperationResult(List<TransferEventArgs> transfers, List<SessionRemoteException> failures) { Transfers = transfers; Failures = failures; }
        public List<TransferEventArgs> Transfers { get; }
        public List<SessionRemoteException> Failures { get; }
        public bool IsSuccess => Failures.Count == 0;
        public void Check() { if (!IsSuccess) throw Failures[0]; }
    }

    public sealed class Session : IDisposable
    {
        SessionOptions options;
        public string SessionLogPath { get; set; }
        public int DebugLogLevel { get; set; }
        /// <summary>
        /// Only stored in this stub, while WinSCP uses ExecutablePath to find its executable and
        /// DebugLogLevel for its debug log.
        /// </summary>
        public string ExecutablePath { get; set; }
        public bool Opened => options != null;

        /// <summary>The local folder that stands for the server.</summary>
        public static string RootDirectory
        {
            get
            {
                var d = Environment.GetEnvironmentVariable("PELVETOR_WINSCP_DIR");
                return string.IsNullOrEmpty(d) ? Path.Combine(Path.GetTempPath(), "pelvetor-winscp") : d;
            }
        }

        public void Open(SessionOptions sessionOptions)
        {
            if (string.IsNullOrEmpty(sessionOptions?.HostName)) throw new SessionRemoteException("Kein Hostname angegeben.");
            options = sessionOptions;
            Log("Open " + options.Protocol + "://" + options.UserName + "@" + options.HostName);
        }

        /// <summary>Copies the local file(s) (wildcards allowed) to the remote path; a path ending in / is a folder.</summary>
        public TransferOperationResult PutFiles(string localPath, string remotePath, bool remove = false, TransferOptions options = null)
        {
            if (!Opened) throw new InvalidOperationException("Die Sitzung ist nicht geöffnet.");
            var transfers = new List<TransferEventArgs>();
            var failures = new List<SessionRemoteException>();
            localPath = localPath.Replace('\\', Path.DirectorySeparatorChar); // a Windows path, as WinSCP takes it
            var dir = Path.GetDirectoryName(localPath);
            var files = Directory.Exists(dir ?? ".") ? Directory.GetFiles(string.IsNullOrEmpty(dir) ? "." : dir, Path.GetFileName(localPath)) : new string[0];
            if (files.Length == 0) failures.Add(new SessionRemoteException("Datei oder Ordner '" + localPath + "' existiert nicht."));
            var remote = (remotePath ?? "").Replace('\\', '/');
            foreach (var f in files)
            {
                var target = remote.EndsWith("/") || remote.Length == 0 || files.Length > 1 ? remote.TrimEnd('/') + "/" + Path.GetFileName(f) : remote;
                var local = Path.Combine(RootDirectory, this.options.HostName, target.TrimStart('/').Replace('/', Path.DirectorySeparatorChar));
                Directory.CreateDirectory(Path.GetDirectoryName(local));
                // The TransferMode and FileMask of the options are ignored here and the bytes are
                // copied unchanged, while WinSCP applies both.
                File.Copy(f, local, true);
                if (remove) File.Delete(f);
                transfers.Add(new TransferEventArgs(f, target));
                Log("Put " + f + " -> " + target);
            }
            return new TransferOperationResult(transfers, failures);
        }

        void Log(string line)
        {
            if (!string.IsNullOrEmpty(SessionLogPath)) File.AppendAllText(SessionLogPath, DateTime.Now.ToString("s") + " " + line + Environment.NewLine);
        }

        public void Close() => options = null;
        public void Dispose() => Close();
    }
}
