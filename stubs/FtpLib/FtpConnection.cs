// Stand-in for FtpLib.FtpConnection (an FTP client library no registry serves): only the members
// frmUpload calls, done with the framework's FtpWebRequest. Each call is its own FTP session.
using System;
using System.IO;
using System.Net;

namespace FtpLib
{
    public class FtpConnection
    {
        private readonly string host;
        private NetworkCredential credential;
        private bool open;

        public FtpConnection(string host, string username, string password)
        {
            this.host = host;
            credential = new NetworkCredential(username, password);
        }

        private FtpWebRequest Request(string path, string method)
        {
            var request = (FtpWebRequest)WebRequest.Create(new Uri("ftp://" + host + "/" + path.TrimStart('/')));
            request.Method = method;
            request.Credentials = credential;
            request.UseBinary = true;
            request.KeepAlive = false;
            return request;
        }

        // Checks that the server takes connections on the FTP port; the sessions come later.
        public void Open()
        {
            using (var client = new System.Net.Sockets.TcpClient(host, 21)) { }
            open = true;
        }

        // Logs in: asking for the working directory with these credentials fails if the server refuses them.
        public void Login(string username, string password)
        {
            if (!open) throw new InvalidOperationException("FtpConnection is not open.");
            credential = new NetworkCredential(username, password);
            using (var response = (FtpWebResponse)Request("/", WebRequestMethods.Ftp.PrintWorkingDirectory).GetResponse()) { }
        }

        public void PutFile(string localFile, string remoteFile)
        {
            if (!open) throw new InvalidOperationException("FtpConnection is not open.");
            var request = Request(remoteFile, WebRequestMethods.Ftp.UploadFile);
            using (var source = File.OpenRead(localFile))
            using (var target = request.GetRequestStream())
                source.CopyTo(target);
            using (var response = (FtpWebResponse)request.GetResponse()) { }
        }

        public void Close()
        {
            open = false;
        }
    }
}
