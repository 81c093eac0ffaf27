// Stand-in for the CYVELIA installer that the forced update (frmDownload) downloads and starts:
// a managed .exe, so Mono's Process.Start runs it; it only records, in
// $CYVELIA_STUBS_DIR/opened.txt, that it was started and from where.
using System;
using System.IO;

class Installer
{
    static void Main()
    {
        string dir = Environment.GetEnvironmentVariable("CYVELIA_STUBS_DIR") ?? "/tmp/cyvelia-stubs";
        File.AppendAllText(Path.Combine(dir, "opened.txt"), "installer " + typeof(Installer).Assembly.Location + "\n");
    }
}
