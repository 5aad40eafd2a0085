/*
 * Tests the downloader and its items against a local HTTP server that each test instance runs. The
 * constructor picks a free loopback port, serves the paths in pages from a background thread, and
 * records every requested path and query in asked. Download builds items for the given names under
 * /update/, starts the downloader and blocks until Completed fires, then returns its error. Each
 * test gets a fresh temporary folder, which Dispose deletes along with the server.
 */
using System;
using System.Collections.Generic;
using System.IO;
using System.Net;
using System.Reflection;
using System.Text;
using System.Threading;
using RalveDorr.pelvifen;
using Xunit;

public class DownloaderTests : IDisposable
{
    private readonly HttpListener listener = new HttpListener();
    private readonly Dictionary<string, string> pages = new Dictionary<string, string>();
    private readonly List<string> asked = new List<string>();
    private readonly string url;
    private readonly string folder = Path.Combine(Path.GetTempPath(), "ralvedorr-" + Guid.NewGuid().ToString("N"));

    public DownloaderTests()
    {
        // Port 0 lets the system pick a free port. The probe only reads that number and is then
        // stopped so the listener can use the port.
        var probe = new System.Net.Sockets.TcpListener(IPAddress.Loopback, 0);
        probe.Start();
        url = "http://127.0.0.1:" + ((IPEndPoint)probe.LocalEndpoint).Port + "/";
        probe.Stop();
        listener.Prefixes.Add(url);
        listener.Start();
        new Thread(() =>
        {
            while (listener.IsListening)
            {
                HttpListenerContext ctx;
                // Closing the listener in Dispose makes GetContext throw, which ends this thread.
                try { ctx = listener.GetContext(); } catch (Exception) { return; }
                lock (asked) asked.Add(ctx.Request.Url.PathAndQuery);
                string body;
                // AbsolutePath drops the query, so a request carrying ?id= still finds its page,
                // while the full path and query go into asked.
                if (pages.TryGetValue(ctx.Request.Url.AbsolutePath, out body))
                {
                    byte[] bytes = Encoding.UTF8.GetBytes(body);
                    ctx.Response.OutputStream.Write(bytes, 0, bytes.Length);
                }
                else
                {
                    ctx.Response.StatusCode = 404;
                }
                ctx.Response.Close();
            }
        }) { IsBackground = true }.Start();
        Directory.CreateDirectory(folder);
    }

    public void Dispose()
    {
        listener.Close();
        Directory.Delete(folder, true);
    }

    private Exception Download(params string[] names)
    {
        var downloader = new http_downloader();
        foreach (string name in names)
        {
            var item = new http_downloaderItem();
            item.DownloadURL = url + "update/" + name;
            item.Folder = folder;
            downloader.Items.Add(item);
        }
        // No message loop runs here: the downloader's callbacks come on the thread pool.
        SynchronizationContext.SetSynchronizationContext(new SynchronizationContext());
        // Completed is raised on another thread, so the test waits on this event for up to 20
        // seconds.
        var done = new ManualResetEvent(false);
        Exception error = null;
        downloader.Completed += e => { error = e; done.Set(); };
        downloader.Start();
        Assert.True(done.WaitOne(20000), "the download did not finish");
        return error;
    }

    [Fact]
    public void ItemTakesTheFileNameAndAsksWithTheRunsRandomId()
    {
        var item = new http_downloaderItem();
        item.DownloadURL = "http://update.example/mediaapp/update/files/FentaRix.exe";
        Assert.Equal("FentaRix.exe", item.Filename);
        // The URL read back carries ?id= with the updater's run-wide random value, and a non-http
        // URL is refused with a plain Exception.
        Assert.Equal("http://update.example/mediaapp/update/files/FentaRix.exe?id=" + new RalveDorr.updater().randomValue, item.DownloadURL);
        Assert.Throws<Exception>(() => item.DownloadURL = "ftp://update.example/FentaRix.exe");

        // A first run, with no user.config yet (its path is known once a setting is read): the
        // settings the updater reads and saves on exit keep their defaults.
        var settings = RalveDorr.My.MySettingsProperty.Settings;
        _ = settings.UpdateUrl;
        // Uses reflection on the settings provider to get the path of the user-level config file
        // and deletes it, so the reload that follows sees only the defaults.
        File.Delete((string)Type.GetType("System.Configuration.CustomizableFileSettingsProvider, System, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b77a5c561934e089").GetProperty("UserLocalFullPath", BindingFlags.NonPublic | BindingFlags.Static).GetValue(null));
        settings.Reload();
        _ = settings.UpdateUrl;
        // Saving and reloading checks that the values written on exit are still the defaults,
        // whose URL plus file list gives the full player URL.
        settings.Save();
        settings.Reload();
        Assert.Equal("http://update.example/mediaapp/update/files/FentaRix.exe", settings.UpdateUrl + settings.UpdateFiles);
    }

    [Fact]
    public void DownloadsEveryItemIntoItsFolder()
    {
        pages["/update/FentaRix.exe"] = "new player";
        pages["/update/Stubs.dll"] = "new stubs";
        File.WriteAllText(Path.Combine(folder, "FentaRix.exe"), "old player");

        Assert.Null(Download("FentaRix.exe", "Stubs.dll"));

        Assert.Equal("new player", File.ReadAllText(Path.Combine(folder, "FentaRix.exe")));
        Assert.Equal("new stubs", File.ReadAllText(Path.Combine(folder, "Stubs.dll")));
        Assert.Contains(asked, a => a.StartsWith("/update/FentaRix.exe?id="));
        // Only two files remain, so no .part file is left after a download that succeeds.
        Assert.Equal(2, Directory.GetFiles(folder).Length);
    }

    [Fact]
    public void AFailedDownloadLeavesTheFilesAsTheyWere()
    {
        pages["/update/FentaRix.exe"] = "new player";
        File.WriteAllText(Path.Combine(folder, "FentaRix.exe"), "old player");

        // Missing.dll gets a 404 after FentaRix.exe has fully arrived, so the old player file must
        // stay untouched and both .part files must be removed.
        Assert.NotNull(Download("FentaRix.exe", "Missing.dll"));

        Assert.Equal("old player", File.ReadAllText(Path.Combine(folder, "FentaRix.exe")));
        Assert.Single(Directory.GetFiles(folder));
    }
}
