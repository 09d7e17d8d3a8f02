using System;
using System.Data;
using System.Data.SqlClient;

namespace BlueDataBaseAutoBackup
{
    /// <summary>
    /// One SQL Server connection and the command built on it, as the parts' cls_db_API classes hold
    /// them; only the members cls_dbase calls.
    /// </summary>
    public class cls_dbase_api
    {
        public String SQL; // SQL command
        public SqlConnection Connection;
        public SqlCommand Command;

        public cls_dbase_api(String ConString)
        {
            Connection = new SqlConnection(ConString);
        }

        public void OpenConnection()
        {
            try
            {
                if (Connection.State == ConnectionState.Closed)
                    Connection.Open();
            }
            catch (SqlException ex)
            {
                throw new Exception(ex.Message, ex.InnerException);
            }
            catch (InvalidOperationException exop)
            {
                throw new Exception(exop.Message, exop.InnerException);
            }
        }

        /// <summary>
        /// Builds the command once; text not beginning with SELECT, INSERT, UPDATE or DELETE is a
        /// stored procedure name.
        /// </summary>
        public void InitializeCommand()
        {
            if (Command == null)
            {
                Command = new SqlCommand(SQL, Connection);
                String upper = SQL.ToUpper();
                if (!upper.StartsWith("SELECT ") && !upper.StartsWith("INSERT ") && !upper.StartsWith("UPDATE ") && !upper.StartsWith("DELETE "))
                    Command.CommandType = CommandType.StoredProcedure;
            }
        }

        /// <summary>
        /// Sends SQL as plain text whatever it starts with (batches, scripts).
        /// </summary>
        public void InitializeCommand_SQLscript()
        {
            if (Command == null)
                Command = new SqlCommand(SQL, Connection);
        }

        public void AddParameter_Output(String Name, SqlDbType Type, int Size, Object Value)
        {
            Command.Parameters.Add(Name, Type, Size).Value = Value;
            Command.Parameters[Name].Direction = ParameterDirection.InputOutput;
        }

        /// <summary>
        /// Returns the affected row count; the connection stays open.
        /// </summary>
        public int ExecuteStoredProcedure()
        {
            try
            {
                OpenConnection();
                return Command.ExecuteNonQuery();
            }
            catch (Exception ex)
            {
                throw new Exception(ex.Message, ex.InnerException);
            }
        }
    }
}
