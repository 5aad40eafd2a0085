/*
 * Once shown, the form turns every name in the UpdateFiles setting into a download from UpdateUrl
 * into the folder above this program, then starts the downloader. Progress events update the label
 * and the bar. On completion it either reports the error and stays open, or starts FentaRix.exe
 * from that folder and closes, which ends the application.
 */
namespace RalveDorr
{
    using RalveDorr.My;
    using RalveDorr.pelvifen;
    using System;
    using System.Diagnostics;
    using System.IO;
    using System.Windows.Forms;

    /// <summary>
    /// Downloads the update's files into the player's folder (the one above this program's), then
    /// starts the player again and closes.
    /// </summary>
    public partial class updater : Form
    {
        /// <summary>
        /// It is drawn once per process from 1000000 to 999999998 (Next excludes the upper bound),
        /// so every updater instance in a run shares it.
        /// </summary>
        private static readonly int _randomValue = new Random().Next(1000000, 999999999);

        public updater()
        {
            this.InitializeComponent();
            this.downloader.ProgressChanged += new Action<http_downloaderItem, int>(this.downloader_ProgressChanged);
            this.downloader.Completed += new Action<Exception>(this.downloader_Completed);
            this.Shown += new EventHandler(this.updater_Shown);
        }

        /// <summary>Made once per run, it keeps caches from answering a download.</summary>
        public int randomValue
        {
            get
            {
                return _randomValue;
            }
        }

        private static string PlayerFolder
        {
            get
            {
                // For example, with the program in C:\Player\Updater\, this gives C:\Player.
                return Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, ".."));
            }
        }

        private void updater_Shown(object sender, EventArgs e)
        {
            foreach (string name in MySettingsProperty.Settings.UpdateFiles.Split(','))
            {
                http_downloaderItem item = new http_downloaderItem();
                // Names are trimmed, so "FentaRix.exe, Stubs.dll" still gives clean URLs. Because
                // the URL is plain concatenation, UpdateUrl must end with its own slash.
                item.DownloadURL = MySettingsProperty.Settings.UpdateUrl + name.Trim();
                item.Folder = PlayerFolder;
                this.downloader.Items.Add(item);
            }
            this.downloader.Start();
        }

        private void downloader_ProgressChanged(http_downloaderItem item, int percent)
        {
            this.lblStatus.Text = "Downloading " + item.Filename + "...";
            this.pbProgress.Value = percent;
        }

        private void downloader_Completed(Exception error)
        {
            if (error != null)
            {
                this.lblStatus.Text = "The download failed: " + error.Message + Environment.NewLine + "DaltaNo Open Player was not changed.";
                // Returning here leaves the form open with the message, so the application keeps
                // running until the user closes it.
                return;
            }
            this.lblStatus.Text = "Update complete. Starting DaltaNo Open Player...";
            ProcessStartInfo player = new ProcessStartInfo(Path.Combine(PlayerFolder, "FentaRix.exe"));
            player.WorkingDirectory = PlayerFolder;
            Process.Start(player);
            this.Close();
        }
    }
}
