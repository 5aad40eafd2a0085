/*
 * Holds user-scoped settings (a first-run flag, the update folder and the list of update files) on
 * top of ApplicationSettingsBase. One synchronized instance is exposed through Default. The first
 * read of Default hooks the application's Shutdown event, so the settings are saved on exit when
 * SaveMySettingsOnExit is set. Each instance's constructor also registers a handler that rewrites
 * every loaded value just before a save.
 */
namespace RalveDorr.My
{
    using Microsoft.VisualBasic;
    using Microsoft.VisualBasic.ApplicationServices;
    using Microsoft.VisualBasic.CompilerServices;
    using System;
    using System.CodeDom.Compiler;
    using System.ComponentModel;
    using System.Configuration;
    using System.Diagnostics;

    [EditorBrowsable(EditorBrowsableState.Advanced), GeneratedCode("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "9.0.0.0")]
    internal sealed class MySettings : ApplicationSettingsBase
    {
        private static bool addedHandler;
        /// <summary>
        /// SettingsBase.Synchronized wraps the instance so that access from several threads is
        /// serialized; it is created once, when the type is initialized.
        /// </summary>
        private static MySettings defaultInstance = ((MySettings) SettingsBase.Synchronized(new MySettings()));
        private static object addedHandlerLockObject = new object();

        public MySettings()
        {
            // Mono's Save() writes a setting that was never assigned in this run as an empty value;
            // assigning each value to itself makes it write the real one.
            SettingsSaving += (sender, e) =>
            {
                foreach (SettingsPropertyValue value in PropertyValues)
                {
                    this[value.Name] = value.PropertyValue;
                }
            };
        }

        [DebuggerNonUserCode, EditorBrowsable(EditorBrowsableState.Advanced)]
        private static void AutoSaveSettings(object sender, EventArgs e)
        {
            // Saving happens here only when the application's SaveMySettingsOnExit flag is true;
            // otherwise nothing is written at shutdown by this handler.
            if (MyProject.Application.SaveMySettingsOnExit)
            {
                MySettingsProperty.Settings.Save();
            }
        }

        public static MySettings Default
        {
            get
            {
                // Double-checked lock: the unlocked test skips the lock after the first call, and
                // the second test inside the lock stops two threads that both passed the first
                // test from attaching AutoSaveSettings twice, which would save twice at shutdown.
                if (!addedHandler)
                {
                    lock (addedHandlerLockObject)
                    {
                        if (!addedHandler)
                        {
                            MyProject.Application.Shutdown += new ShutdownEventHandler(AutoSaveSettings);
                            addedHandler = true;
                        }
                    }
                }
                return defaultInstance;
            }
        }

        [DebuggerNonUserCode, SettingsManageability(SettingsManageability.Roaming), UserScopedSetting, DefaultSettingValue("True")]
        public bool FirstRun
        {
            get
            {
                // Conversions.ToBoolean turns the stored value ("True" by default) into a bool and
                // throws if the value cannot be converted.
                return Conversions.ToBoolean(this["FirstRun"]);
            }
            set
            {
                this["FirstRun"] = value;
            }
        }

        /// <summary>
        /// The folder on the update server that holds the update's files.
        /// </summary>
        [DebuggerNonUserCode, UserScopedSetting, DefaultSettingValue("http://update.example/mediaapp/update/files/")]
        public string UpdateUrl
        {
            get
            {
                return Conversions.ToString(this["UpdateUrl"]);
            }
            set
            {
                this["UpdateUrl"] = value;
            }
        }

        /// <summary>
        /// The update's files, separated by commas, each put into the player's folder.
        /// </summary>
        [DebuggerNonUserCode, UserScopedSetting, DefaultSettingValue("FentaRix.exe")]
        public string UpdateFiles
        {
            get
            {
                // The whole comma-separated list comes back as one string, and splitting it is
                // left to the caller.
                return Conversions.ToString(this["UpdateFiles"]);
            }
            set
            {
                this["UpdateFiles"] = value;
            }
        }
    }
}
