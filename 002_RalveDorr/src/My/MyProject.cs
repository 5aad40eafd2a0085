/*
 * Builds the application object and the form registry that the program runs through.
 * Application.Run calls OnCreateMainForm, which takes the updater form from Forms as the main
 * form. Both objects are made once in static fields and shared for the whole run. Settings are
 * reached through MySettingsProperty.
 */
namespace RalveDorr.My
{
    using Microsoft.VisualBasic.ApplicationServices;
    using System;

    /// <summary>
    /// What Visual Basic's My namespace gives a program: the application and its forms.
    /// </summary>
    internal static class MyProject
    {
        private static readonly MyApplication application = new MyApplication();
        private static readonly MyForms forms = new MyForms();

        public static MyApplication Application
        {
            get
            {
                return application;
            }
        }

        public static MyForms Forms
        {
            get
            {
                return forms;
            }
        }

        internal sealed class MyForms
        {
            private RalveDorr.updater _updater;

            /// <summary>The one updater form, made anew once the last one is disposed.</summary>
            public RalveDorr.updater updater
            {
                get
                {
                    // A form that has been closed is disposed, so a later read gets a fresh
                    // updater instead of a dead one.
                    if (this._updater == null || this._updater.IsDisposed)
                    {
                        this._updater = new RalveDorr.updater();
                    }
                    return this._updater;
                }
            }
        }
    }

    internal sealed class MyApplication : WindowsFormsApplicationBase
    {
        public MyApplication() : base(AuthenticationMode.Windows)
        {
            // IsSingleInstance set to false lets several copies run at once. AfterMainFormCloses
            // ends the application when the updater form closes.
            this.IsSingleInstance = false;
            this.EnableVisualStyles = true;
            this.SaveMySettingsOnExit = true;
            this.ShutdownStyle = ShutdownMode.AfterMainFormCloses;
        }

        protected override void OnCreateMainForm()
        {
            this.MainForm = MyProject.Forms.updater;
        }
    }

    internal static class MySettingsProperty
    {
        public static MySettings Settings
        {
            get
            {
                return MySettings.Default;
            }
        }
    }
}
