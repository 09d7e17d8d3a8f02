/*
 * Connects to a SQL Server database picked by the current year and offers two operations on it:
 * running a raw SQL script and calling a test procedure. The constructor builds the connection
 * string from cls_settings and hands it to one cls_dbase_api object, which both methods reuse by
 * setting its SQL, initializing a command and executing it.
 */
using System;
using System.Data;
using System.Data.SqlClient;
using Microsoft.VisualBasic;
using System.Windows.Forms;

namespace BlueDataBaseAutoBackup
{
    public class cls_dbase
    {

        public cls_dbase(cls_settings inObj)
        {
            try
            {
                var_CNFG_CONNECTION_STRING = "server=";
                var_CNFG_CONNECTION_STRING += inObj.Cnfg_DBASE_HOST;
                var_CNFG_CONNECTION_STRING += ";database=";
                // The year is read once at construction, so an instance keeps using that year's
                // database even if it runs into the next year.
                var_CNFG_CONNECTION_STRING += inObj.Cnfg_DBASE_DATABASE_PREFIX + DateAndTime.Now.Year.ToString();
                var_CNFG_CONNECTION_STRING += ";uid=";
                var_CNFG_CONNECTION_STRING += inObj.Cnfg_DBASE_USER;
                var_CNFG_CONNECTION_STRING += ";pwd=";
                var_CNFG_CONNECTION_STRING += inObj.Cnfg_DBASE_PASSWORD;
                var_CNFG_CONNECTION_STRING += ";";

                DbaseObj = new cls_dbase_api(var_CNFG_CONNECTION_STRING);
            }
            catch (Exception ex)
            {
                // On failure the error is shown and DbaseObj stays null, so later calls fail
                // inside their own catch blocks.
                MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error);
            }
        }

        private String var_CNFG_CONNECTION_STRING;
        cls_dbase_api DbaseObj;

        public void DBase_EXECUTE_SQL_SCRIPT(String inScript)
        {
            try
            {
                DbaseObj.Command = null;
                DbaseObj.SQL = inScript;
                DbaseObj.InitializeCommand_SQLscript();
                DbaseObj.ExecuteStoredProcedure();

            }
            catch (Exception ex)
            {
                // The rethrow keeps the message and inner exception but not the original exception
                // type or stack trace.
                throw new Exception(ex.Message, ex.InnerException);
            }
        }

        public String DBase_TEST_DATABASE()
        {
            try
            {
                int var_ret;
                string retMSG = "";
                var_ret = -1;

                DbaseObj.Command = null;
                DbaseObj.SQL = "System_TEST_DATABASE";
                DbaseObj.InitializeCommand();
                DbaseObj.AddParameter_Output("@RetIznos",
                SqlDbType.Int, 16, DBNull.Value);
                DbaseObj.ExecuteStoredProcedure();

                if (DbaseObj.Command.Parameters["@RetIznos"].Value != DBNull.Value)
                    var_ret = Convert.ToInt32(System.Math.Round(Convert.ToDouble(DbaseObj.Command.Parameters["@RetIznos"].Value)));
                else
                {
                    retMSG = "No return value!!!";
                }


                // Returns an empty string when the procedure set @RetIznos, the fixed warning when
                // it came back as DBNull, or the exception text; the rounded var_ret value is
                // never returned.
                return retMSG;

            }
            catch (Exception ex)
            {
                return ex.Message;
            }
        }






    }
}
