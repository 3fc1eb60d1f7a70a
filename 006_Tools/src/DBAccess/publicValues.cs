using System.Data.SqlClient;

namespace DBAccess
{
    /// <summary>
    /// The database connection the library's classes use: set ConnectionString before using one
    /// that reads the database.
    /// </summary>
    public static class publicValues
    {
        public static string ConnectionString = "";

        /// <summary>A new, closed connection to that database with this connect timeout in seconds.</summary>
        public static SqlConnection GetConnection(int TimeOut)
        {
            SqlConnectionStringBuilder ConBuild = new SqlConnectionStringBuilder(ConnectionString);
            ConBuild.ConnectTimeout = TimeOut;
            return new SqlConnection(ConBuild.ConnectionString);
        }
    }
}
