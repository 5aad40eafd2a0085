namespace RalveDorr.pelvifen
{
    using System;
    using System.Collections.Generic;
    using System.ComponentModel;
    using System.IO;
    using System.Net;

    /// <summary>
    /// Downloads each of its items' DownloadURL to the item's Folder (blank: the application's
    /// folder) under its Filename. Every file is fetched to a temporary file first, so that a
    /// download that fails leaves all the files in place as they were.
    /// </summary>
    public class http_downloader : Component
    {
        private readonly List<http_downloaderItem> _Items = new List<http_downloaderItem>();
        private WebClient _Client;
        private int _Current;

        /// <summary>Raised with the item being fetched and its percentage.</summary>
        public event Action<http_downloaderItem, int> ProgressChanged;

        /// <summary>Raised once when all is done; the error is null on success.</summary>
        public event Action<Exception> Completed;

        public List<http_downloaderItem> Items
        {
            get
            {
                return this._Items;
            }
        }

        private static string TargetPath(http_downloaderItem item)
        {
            string folder = string.IsNullOrEmpty(item.Folder) ? AppDomain.CurrentDomain.BaseDirectory : item.Folder;
            return Path.Combine(folder, item.Filename);
        }

        public void Start()
        {
            this._Current = 0;
            this._Client = new WebClient();
            this._Client.Proxy = null;
            this._Client.DownloadProgressChanged += delegate(object sender, DownloadProgressChangedEventArgs e)
            {
                if (this.ProgressChanged != null)
                {
                    this.ProgressChanged(this._Items[this._Current], e.ProgressPercentage);
                }
            };
            this._Client.DownloadFileCompleted += new AsyncCompletedEventHandler(this.ItemCompleted);
            this.Next();
        }

        private void Next()
        {
            if (this._Current < this._Items.Count)
            {
                http_downloaderItem item = this._Items[this._Current];
                this._Client.DownloadFileAsync(new Uri(item.DownloadURL), TargetPath(item) + ".part");
                return;
            }
            // All arrived: only now are the files in place replaced.
            foreach (http_downloaderItem item in this._Items)
            {
                string target = TargetPath(item);
                File.Copy(target + ".part", target, true);
                File.Delete(target + ".part");
            }
            this.Finish(null);
        }

        private void ItemCompleted(object sender, AsyncCompletedEventArgs e)
        {
            if (e.Error != null || e.Cancelled)
            {
                foreach (http_downloaderItem item in this._Items)
                {
                    File.Delete(TargetPath(item) + ".part");
                }
                this.Finish(e.Error ?? new OperationCanceledException());
                return;
            }
            if (this.ProgressChanged != null)
            {
                this.ProgressChanged(this._Items[this._Current], 100);
            }
            this._Current++;
            this.Next();
        }

        private void Finish(Exception error)
        {
            this._Client.Dispose();
            if (this.Completed != null)
            {
                this.Completed(error);
            }
        }
    }
}
