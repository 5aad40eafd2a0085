namespace RalveDorr.pelvifen
{
    using RalveDorr.My;
    using Microsoft.VisualBasic;
    using System;
    using System.ComponentModel;
    using System.ComponentModel.Design;
    using System.Windows.Forms;

    [DefaultProperty("Header"), ToolboxItem(false), DesignTimeVisible(false)]
    public class http_downloaderItem : Component
    {
        private string _Filename;
        private string _Folder;
        private string _UrlToDownload;

        public http_downloaderItem()
        {
            this._Folder = null;
        }

        public string DownloadURL
        {
            get
            {
                return this._UrlToDownload;
            }
            set
            {
                if (Strings.InStr(value, "http://", CompareMethod.Binary) > 0)
                {
                    string[] strArray = Strings.Split(value, @"/", -1, CompareMethod.Binary);
                    // For example, ".../files/app.exe" gives "app.exe", while a URL ending in "/"
                    // gives an empty Filename.
                    this._Filename = strArray[Information.UBound(strArray, 1)];
                    // Filename was taken before the suffix is added, so it never contains the
                    // "?id=" part.
                    this._UrlToDownload = value + "?id=" + MyProject.Forms.updater.randomValue;
                }
                else
                {
                    throw new Exception("Must enter a valid HTTP URL");
                }
            }
        }

        public string Filename
        {
            get
            {
                return this._Filename;
            }
        }

        [Description("Folder to save file to blank for application folder"), Category("Folder to save file to blank for application folder")]
        public string Folder
        {
            get
            {
                return this._Folder;
            }
            set
            {
                this._Folder = value;
            }
        }
    }
}
