/*
 * Loads the saved settings, checks the database through cls_dbase, then polls once a second
 * forever, choosing a full or differential backup by elapsed minutes. Backup has SQL Server write
 * a .bak file, gzips it into the archive folder and deletes the .bak.
 */
using System;
using System.IO;
using System.IO.Compression;
using System.Runtime.Serialization.Formatters.Binary;
using System.Threading;
using System.Windows.Forms;
using Microsoft.VisualBasic;

namespace BlueDataBaseAutoBackup
{
    static class mod_startup
    {
        // settings.bps beside the exe: a cls_settings saved as one object (BinaryFormatter).
        public const String SettingsFileName = "settings.bps";

        static void Main()
        {
            // The settings file is looked up in the executable's base directory, not the working
            // directory.
            cls_settings settings = LoadSettings(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, SettingsFileName));
            cls_dbase dbase = new cls_dbase(settings);

            // Any non-empty result is treated as an error message and ends the program before any
            // backup runs.
            String testResult = dbase.DBase_TEST_DATABASE();
            if (testResult != "")
            {
                MessageBox.Show(testResult, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error);
                return;
            }

            // A full backup first (a differential needs one), then each on its own interval.
            DateTime lastFull = DateTime.MinValue;
            DateTime lastDiff = DateTime.Now;
            while (true)
            {
                // Because lastFull starts at DateTime.MinValue, the first pass always takes this
                // branch; full is checked first, so when both intervals are due only the full
                // runs.
                if ((DateTime.Now - lastFull).TotalMinutes >= settings.Cnfg_WORK_BACKUP_FULL_MIN)
                {
                    // Resetting lastDiff here delays the next differential: with full 60 and diff
                    // 15, backups fall at 0 (full), 15, 30, 45 (diff), 60 (full).
                    lastFull = lastDiff = DateTime.Now;
                    Backup(settings, dbase, false);
                }
                else if ((DateTime.Now - lastDiff).TotalMinutes >= settings.Cnfg_WORK_BACKUP_DIFF_MIN)
                {
                    lastDiff = DateTime.Now;
                    Backup(settings, dbase, true);
                }
                // Backup runs synchronously, so its duration counts toward the next interval.
                Thread.Sleep(1000);
            }
        }

        /// <summary>
        /// A missing or unreadable file yields a default cls_settings; read errors are shown first.
        /// </summary>
        public static cls_settings LoadSettings(String path)
        {
            try
            {
                if (File.Exists(path))
                    using (FileStream stream = new FileStream(path, FileMode.Open, FileAccess.Read))
                        return (cls_settings)new BinaryFormatter().Deserialize(stream);
            }
            catch (Exception ex)
            {
                MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error);
            }
            return new cls_settings();
        }

        /// <summary>
        /// Backs the current year's database up into Cnfg_DIR_PATH_TEMP_BAK and gzips the file into
        /// Cnfg_DIR_GZIP. Returns the .gz path, or null after reporting the error.
        /// </summary>
        public static String Backup(cls_settings settings, cls_dbase dbase, bool differential)
        {
            try
            {
                // The target database is the prefix plus the current four-digit year, so it
                // switches at year change.
                String database = settings.Cnfg_DBASE_DATABASE_PREFIX + DateAndTime.Now.Year.ToString();
                String name = database + DateTime.Now.ToString("_yyyyMMdd_HHmmss") + (differential ? "_DIFF" : "_FULL") + ".bak";
                String bakPath = Path.Combine(settings.Cnfg_DIR_PATH_TEMP_BAK, name);
                String gzPath = Path.Combine(settings.Cnfg_DIR_GZIP, name + ".gz");
                Directory.CreateDirectory(settings.Cnfg_DIR_PATH_TEMP_BAK);
                Directory.CreateDirectory(settings.Cnfg_DIR_GZIP);

                // Brackets are doubled inside the identifier and quotes inside the literal; SQL
                // Server writes the file, which is then read back through the same path.
                dbase.DBase_EXECUTE_SQL_SCRIPT("BACKUP DATABASE [" + database.Replace("]", "]]") + "] TO DISK = N'" + bakPath.Replace("'", "''") + "'"
                    + (differential ? " WITH DIFFERENTIAL" : ""));

                // Disposing gzip before output flushes the gzip trailer into the file.
                using (FileStream input = File.OpenRead(bakPath))
                using (FileStream output = File.Create(gzPath))
                using (GZipStream gzip = new GZipStream(output, CompressionMode.Compress))
                    input.CopyTo(gzip);
                // On any earlier failure the .bak stays and null is returned.
                File.Delete(bakPath);
                Console.WriteLine(DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss") + " " + gzPath);
                return gzPath;
            }
            catch (Exception ex)
            {
                MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error);
                return null;
            }
        }
    }
}
