namespace RalveDorr
{
    partial class updater
    {
        private System.ComponentModel.IContainer components = null;

        protected override void Dispose(bool disposing)
        {
            if (disposing && (components != null))
            {
                components.Dispose();
            }
            base.Dispose(disposing);
        }

        private void InitializeComponent()
        {
            this.components = new System.ComponentModel.Container();
            this.lblStatus = new System.Windows.Forms.Label();
            this.pbProgress = new System.Windows.Forms.ProgressBar();
            this.downloader = new RalveDorr.pelvifen.http_downloader();
            this.SuspendLayout();
            //
            // lblStatus
            //
            this.lblStatus.Location = new System.Drawing.Point(12, 12);
            this.lblStatus.Name = "lblStatus";
            this.lblStatus.Size = new System.Drawing.Size(360, 40);
            this.lblStatus.Text = "Preparing the update...";
            //
            // pbProgress
            //
            this.pbProgress.Location = new System.Drawing.Point(12, 56);
            this.pbProgress.Name = "pbProgress";
            this.pbProgress.Size = new System.Drawing.Size(360, 20);
            //
            // updater
            //
            this.ClientSize = new System.Drawing.Size(384, 88);
            this.Controls.Add(this.lblStatus);
            this.Controls.Add(this.pbProgress);
            this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog;
            this.MaximizeBox = false;
            this.Name = "updater";
            this.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen;
            this.Text = "RalveDorr - DaltaNo Open Player Updater";
            this.ResumeLayout(false);
        }

        internal System.Windows.Forms.Label lblStatus;
        internal System.Windows.Forms.ProgressBar pbProgress;
        internal RalveDorr.pelvifen.http_downloader downloader;
    }
}
