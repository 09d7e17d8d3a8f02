using System;
using System.Windows.Forms;
using Microsoft.VisualBasic;
namespace BlueDataBaseAutoBackup
{
    /// <summary>
    /// Serializable so the settings can be saved and restored as one object.
    /// </summary>
    [Serializable]
    public class cls_settings
    {
        public cls_settings()
        {
            try
            {
                //DB host name
                Cnfg_DBASE_HOST = "localhost\\MSSQLSERVER";
                //Database prefix, database name for the current year is added to the prefix
                Cnfg_DBASE_DATABASE_PREFIX = "BluePOS_";
                // user
                Cnfg_DBASE_USER = "sa";
                // password
                Cnfg_DBASE_PASSWORD = "<DB_PASSWORD>";
                // Temp folder path for backing up databases
                Cnfg_DIR_PATH_TEMP_BAK = @"C:\BposTemp\";
                // Folder for compressed backups
                Cnfg_DIR_GZIP = @"C:\BposBackup\";
                // A full database backup is performed after 60 minutes
                Cnfg_WORK_BACKUP_FULL_MIN = 60;
                // A differential backup is performed after 10 minutes
                Cnfg_WORK_BACKUP_DIFF_MIN = 10;
            }
            catch(Exception ex)
            {
                MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error);
            }
        }

        public String Cnfg_DBASE_HOST;

        public String Cnfg_DBASE_DATABASE_PREFIX;

        public String Cnfg_DBASE_USER;

        public String Cnfg_DBASE_PASSWORD;

        public String Cnfg_DIR_PATH_TEMP_BAK;

        public String Cnfg_DIR_GZIP;

        public int Cnfg_WORK_BACKUP_FULL_MIN;

        public int Cnfg_WORK_BACKUP_DIFF_MIN;
    }
}
