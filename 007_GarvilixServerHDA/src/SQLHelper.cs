/*
 * Runs SQL Server commands and queries, opening a new connection from the stored connection string
 * for each call and closing it when the call returns. Queries fill DataSets through a
 * SqlDataAdapter, while scalar and non-query calls run the command directly, and every command
 * gets its timeout from GetCommandObject. For stored procedures given positional values,
 * ParamsCache asks the server for the parameter list once per connection string and procedure
 * name, keeps clones of it, and copies them onto later commands so values can be assigned by
 * position. The constructor opens a test connection, so a helper is only created when the database
 * can be reached.
 */
using System;
using System.Data;
using System.Diagnostics;
using System.Data.SqlClient;
using System.Collections;
using System.Text;


namespace Garvilix.Server.HDA
{
	# region SQLHelper class
	public class SQLHelper : IDisposable
	{
		/// <summary>
		/// Shared by every call on this instance, so parameter lists derived once are reused for
		/// the helper's lifetime.
		/// </summary>
		ParamsCache m_paramsCache = null;
		protected string m_strCon = "";
		private int m_commandTimeout;
	    /// <summary>
	    /// Only suppresses finalization: the fields hold a cache, a string and a timeout, and each
	    /// call opens and disposes its own connection.
	    /// </summary>
	    public void Dispose()
	    {
            GC.SuppressFinalize(this);
	    }

		public SQLHelper(string strConnectionString, int commandTimeout)
		{
			 
			m_strCon = strConnectionString;
			 
			m_commandTimeout = commandTimeout;
			 
			m_paramsCache = new ParamsCache();

			 
			// ConnectionValid either returns true or throws, so a connection string that cannot be
			// opened makes the constructor throw an ApplicationException.
			ConnectionValid();
		}

		public string ConnectionString
		{
			get 
			{
				return m_strCon; 
			}
			set 
			{
				m_strCon = value;
			}
		}

		/// <summary>
		/// Opens and immediately disposes a connection as a reachability test; on failure it wraps
		/// the original exception in an ApplicationException with a readable message.
		/// </summary>
		public bool ConnectionValid()
		{
			try
			{
				using (SqlConnection sqlConnection = new SqlConnection(ConnectionString))
				{
					sqlConnection.Open();
				}
				return true;
			}
			catch(Exception ex)
			{
				StringBuilder sb = new StringBuilder();
				sb.AppendLine("Failed to open a connection to the database. ");
				sb.AppendLine("The database server may be temporarily not available");
				sb.AppendLine("or the connection information is invalid.");
				sb.AppendLine("Please check the connection string in config.xml.");

	            ApplicationException ae = new ApplicationException(sb.ToString(), ex);

				ae.HelpLink = "http://community.example/forums/thread/496.aspx";

				// The data source and database values are attached to the inner exception's Data,
				// which callers reach through InnerException of the thrown exception.
				ex.Data["DataSource"] = GetItemFromConnectionString("DataSource");
				ex.Data["Database"] = GetItemFromConnectionString("Database");

				throw ae;
			}
		}

		#region connectionstring helper functions
		
		public string UserID
		{
			get
			{
				// Falls back to a marker text when no user id is present and integrated security
				// is set to "true" in any letter case.
				var userid = GetItemFromConnectionString("User ID");
				if (string.IsNullOrEmpty(userid) && GetItemFromConnectionString("Integrated Security").ToLower() == "true")
					userid = "(Integrated Security)";
				return userid;
			}
		}

		/// <summary>
		/// Splits the string on ';' and then on '=', compares the text before the first '='
		/// ignoring case, and returns the text up to the next '='. For example, "Server=x;User
		/// ID=sa" with "user id" gives "sa", and a missing key gives "".
		/// </summary>
		private string GetItemFromConnectionString(string itemName)
		{
			if (string.IsNullOrEmpty(ConnectionString))
				return "";
			string[] s;
			s = ConnectionString.Split(';');
			foreach (string si in s)
			{
				string[] s2 = si.Split('=');
				if (s2[0].ToLower() == itemName.ToLower() && s2.Length > 1)
				{
					 
					return s2[1];
				}
			}
			return "";
		}
		#endregion

		public System.Data.SqlClient.SqlCommand GetCommandObject
			(string strSQL, ref System.Data.SqlClient.SqlConnection sqlConnection)
		{
			return GetCommandObject(strSQL, ref sqlConnection, System.Data.CommandType.Text);
		}

		public System.Data.SqlClient.SqlCommand GetCommandObject
			(string strSQL, ref System.Data.SqlClient.SqlConnection sqlConnection, 
			System.Data.CommandType type)
		{
			return GetCommandObject(strSQL, ref sqlConnection, type, false);
		}

		/// <summary>
		/// The connection is only attached, not opened. Deriving parameters here goes through
		/// CacheParameters, which opens a closed connection when the list is not cached yet.
		/// </summary>
		public System.Data.SqlClient.SqlCommand GetCommandObject
			(string strSQL, ref System.Data.SqlClient.SqlConnection sqlConnection, 
			System.Data.CommandType type, bool deriveParams)
		{
			System.Data.SqlClient.SqlCommand sqlCommand = 
				new System.Data.SqlClient.SqlCommand(strSQL, sqlConnection);

			sqlCommand.CommandType = type;

			// Every command built by this class gets the timeout given to the constructor,
			// including those built for the DataSet, scalar and non-query calls.
			sqlCommand.CommandTimeout = m_commandTimeout;

			if (deriveParams)
				m_paramsCache.DeriveParameters(sqlCommand);
			
			return sqlCommand;
		}

		public SqlDataAdapter GetDataAdapter
			(string strSQL, ref System.Data.SqlClient.SqlConnection sqlConnection)
		{
			return GetDataAdapter(strSQL, ref sqlConnection, false);
		}

		public SqlDataAdapter GetDataAdapter
			(string strSQL, ref System.Data.SqlClient.SqlConnection sqlConnection, 
			 bool runCommandBuilder)
		{
			System.Data.SqlClient.SqlDataAdapter sqldataAdapter = new 
				System.Data.SqlClient.SqlDataAdapter(strSQL,sqlConnection);
			
			// A SqlCommandBuilder created on the adapter registers itself so the adapter can
			// generate insert, update and delete commands when Update is called. No other
			// reference to the builder is needed.
			if (runCommandBuilder)
			{
				System.Data.SqlClient.SqlCommandBuilder sqlCommandBuilder = 
					new System.Data.SqlClient.SqlCommandBuilder(sqldataAdapter);
			}

			return sqldataAdapter;
		}

		public void GetDataSet(string strSQL, System.Data.CommandType SQLCommandType, 
			ref System.Data.DataSet dataSet, string srcTable)
		{

			System.Data.SqlClient.SqlCommand sqlCommand = null;

			using (SqlConnection sqlConnection = new System.Data.SqlClient.SqlConnection(ConnectionString))
			{
				sqlConnection.Open();
				// A using variable cannot be passed by ref, so a plain local copy is passed
				// instead. It refers to the same connection object.
				SqlConnection connection = sqlConnection;
				sqlCommand = GetCommandObject(strSQL, ref connection);
				// The command is built through the Text overload, so the requested type is set
				// afterwards.
				sqlCommand.CommandType = SQLCommandType;

				SqlDataAdapter sqlDataAdapter = 
					new System.Data.SqlClient.SqlDataAdapter(sqlCommand);

				// With no table name, Fill uses its default table naming. Otherwise rows go into
				// the named table, which is created if it is not in the set.
				if (srcTable == null)
					sqlDataAdapter.Fill(dataSet);
				else
					sqlDataAdapter.Fill(dataSet, srcTable);
			}
		}

		public DataSet GetDataSet(string strSQL, System.Data.CommandType SQLCommandType)
		{
			System.Data.DataSet dataSet = new DataSet();
			GetDataSet(strSQL, SQLCommandType, ref dataSet, null);

			return dataSet;
		}

		 
		public DataSet GetDataSet(string strSPName, System.Data.CommandType SQLCommandType, 
			string ParamName, object Param)
		{
			DataSet dataSet = new DataSet();

			System.Data.SqlClient.SqlCommand sqlCommand = null;

			using (SqlConnection sqlConnection = new System.Data.SqlClient.SqlConnection(ConnectionString))
			{
				sqlConnection.Open();
				SqlConnection connection = sqlConnection;
				sqlCommand = GetCommandObject(strSPName, ref connection);
				sqlCommand.CommandType = SQLCommandType;

				// A null value adds no parameter, so the command runs without one.
				if (Param != null)
					sqlCommand.Parameters.AddWithValue(ParamName, Param);

				using (SqlDataAdapter sqlDataAdapter = 
						   new System.Data.SqlClient.SqlDataAdapter(sqlCommand))
				{
					sqlDataAdapter.Fill(dataSet);
				}
			}

			return dataSet;

		}

		public DataSet GetDataSet(string strSPName, System.Data.CommandType SQLCommandType, 
			string ParamName, object Param, ref System.Data.DataSet dts )
		{

			using (SqlConnection sqlConnection = new System.Data.SqlClient.SqlConnection(ConnectionString))
			{
				sqlConnection.Open();
				SqlConnection connection = sqlConnection;
				System.Data.SqlClient.SqlCommand sqlCommand = 
				    GetCommandObject(strSPName, ref connection, SQLCommandType);

				if (Param != null)
					sqlCommand.Parameters.AddWithValue(ParamName, Param);


				SqlDataAdapter sqlDataAdapter = 
					new System.Data.SqlClient.SqlDataAdapter(sqlCommand);

				// Rows are appended to the first table of the supplied set, so dts must already
				// contain at least one table.
				sqlDataAdapter.Fill(dts, dts.Tables[0].TableName );
			}

			return dts;

		}
		

		public DataSet GetDataSet(string strSPName, System.Data.CommandType SQLCommandType, 
			object[] Params, ref System.Data.DataSet dts)
		{
			System.Data.SqlClient.SqlCommand sqlCommand = null;

			using (System.Data.SqlClient.SqlConnection sqlConnection = new System.Data.SqlClient.SqlConnection(ConnectionString))
			{
				sqlConnection.Open();
				SqlConnection connection = sqlConnection;
				sqlCommand = GetCommandObject(strSPName, ref connection, SQLCommandType);

				// For text commands the values are ignored, and the command runs without
				// parameters.
				if (SQLCommandType == System.Data.CommandType.StoredProcedure)
				{

					m_paramsCache.DeriveParameters(sqlCommand);
					// Derived stored-procedure parameters start with the return value at index 0,
					// so positional values begin at index 1. For a procedure with @a and @b,
					// values {5, "x"} give @a = 5 and @b = "x". Passing more values than the
					// procedure has parameters throws on the indexer.
					int i = 1;
					foreach(object obj in Params)
					{
						sqlCommand.Parameters[i].Value = obj;
						i++;
					}
				}
				System.Data.SqlClient.SqlDataAdapter sqlDataAdapter = 
					new System.Data.SqlClient.SqlDataAdapter(sqlCommand);

				sqlDataAdapter.Fill(dts, dts.Tables[0].TableName);
			}

			return dts;
		}

		/// <summary>
		/// The values are assigned to the stored procedure's parameters in declaration order.
		/// </summary>
		public DataSet GetDataSet(string strSPName, params object[] Params)
		{
			return GetDataSet(strSPName, 
				System.Data.CommandType.StoredProcedure, Params);
		}

		public DataSet GetDataSet(string strSPName, System.Data.CommandType SQLCommandType, 
			params object[] Params)
		{
			DataSet dataSet = null;
			System.Data.SqlClient.SqlCommand sqlCommand = null;

			using (SqlConnection sqlConnection = new System.Data.SqlClient.SqlConnection(ConnectionString))
			{
				sqlConnection.Open();
				SqlConnection connection = sqlConnection;
				sqlCommand = GetCommandObject(strSPName, ref connection, SQLCommandType);

				if (SQLCommandType == System.Data.CommandType.StoredProcedure)
				{
    				m_paramsCache.DeriveParameters(sqlCommand);
					int i = 1;
					foreach(object obj in Params)
					{
						sqlCommand.Parameters[i].Value = obj;
						i++;
					}
				}

			    dataSet = new System.Data.DataSet();

				System.Data.SqlClient.SqlDataAdapter sqlDataAdapter = 
					new System.Data.SqlClient.SqlDataAdapter(sqlCommand);

			    sqlDataAdapter.Fill(dataSet);

			}

			return dataSet;
		}

		private string CreateDebugInformations(SqlCommand cdo)
		{
			string strOut = "";
			strOut = cdo.CommandText + " params: ";
			foreach (SqlParameter p in cdo.Parameters)
			{
				strOut += p.ParameterName + ": " + p.Value.ToString() + "; ";
			}
			return strOut;
		}

		public int DoSQL(string strSQL)
		{
			int ret = -1;

			using (System.Data.SqlClient.SqlConnection sqlConnection = new System.Data.SqlClient.SqlConnection(ConnectionString))
			{
				sqlConnection.Open();
				SqlConnection connection = sqlConnection;
				System.Data.SqlClient.SqlCommand sqlCommand = 
					GetCommandObject(strSQL, ref connection);
      
				// The row count from ExecuteNonQuery is returned as is.
				int i = sqlCommand.ExecuteNonQuery();

				ret = i;
			}
			
			return ret;
		}


		public object GetScalar(string strSQL)
		{
			return ExecuteScalar(strSQL, CommandType.Text);
		}

		public object GetScalar(string nameOfSP, object[] @params) 
		{
			return ExecuteScalar(nameOfSP, CommandType.StoredProcedure, @params);
		}

		public object ExecuteScalar(string strSQL, 
			System.Data.CommandType SQLCommandType = CommandType.Text)
		{
			// The null becomes a null params array, so a stored procedure called this way is run
			// without deriving or setting any parameters.
			return ExecuteScalar(strSQL, SQLCommandType, null);
		}

		public object ExecuteScalar(string strSQL, 
			System.Data.CommandType SQLCommandType, params object[] @params)
		{
			System.Data.SqlClient.SqlCommand sqlCommand = null;
			object objRet = null;

			using (System.Data.SqlClient.SqlConnection sqlConnection 
				= new System.Data.SqlClient.SqlConnection(ConnectionString))
			{
				sqlConnection.Open();
				SqlConnection connection = sqlConnection;
				sqlCommand = 
					GetCommandObject(strSQL, ref connection, SQLCommandType);
				// GetCommandObject already set this type, so this assignment only repeats it.
				sqlCommand.CommandType = SQLCommandType;

				if ((SQLCommandType == CommandType.StoredProcedure) && (@params != null))
				{
					m_paramsCache.DeriveParameters(sqlCommand);
					int i = 1;
					foreach (object obj in @params)
					{
						sqlCommand.Parameters[i].Value = obj;
						i++;
					}
				}

				objRet = sqlCommand.ExecuteScalar();
			}

            return objRet;
		}

		public int ExecuteNonQuery(string strSQL, 
			System.Data.CommandType SQLCommandType, object Param)
		{
			// A null Param still yields a one-element array, so for a stored procedure the
			// parameters are derived and parameter 1 is assigned null.
			return ExecuteNonQuery(strSQL, SQLCommandType, new object[]{Param});
		}

		/// <summary>
		/// Executes the sql
		/// </summary>
		/// <param name="strSQL">The SQL</param>
		/// <param name="SQLCommandType">Type of the SQL command</param>
		/// <param name="Params">The params</param>
		/// <exception cref="System.Data.Common.DbException">May throw Deadlock exception</exception>
		public int ExecuteNonQuery(string strSQL, 
			System.Data.CommandType SQLCommandType, params object[] Params)
		{
			System.Data.SqlClient.SqlCommand sqlCommand = null;
			int i = 0;

			using (System.Data.SqlClient.SqlConnection sqlConnection 
				= new System.Data.SqlClient.SqlConnection(ConnectionString))
			{
				sqlConnection.Open();
				SqlConnection connection = sqlConnection;
				sqlCommand = 
					GetCommandObject(strSQL, ref connection);
				sqlCommand.CommandType = SQLCommandType;

				// Parameters are derived only when values are given. For a stored procedure with
				// no values, the command runs without any parameters set.
				if ((SQLCommandType == CommandType.StoredProcedure) && (Params != null))
				{
					m_paramsCache.DeriveParameters(sqlCommand);
					int j = 1;
					foreach (object obj in Params)
					{
						sqlCommand.Parameters[j].Value = obj;
						j++;
					}
				}

				var sw = new Stopwatch();
				sw.Start();


				i = sqlCommand.ExecuteNonQuery();
				sw.Stop();

			}
			return i;
		}
	}
	#endregion

	#region ParamsCache
	/// <summary>
	/// Stores cloned parameter arrays keyed by connection string and command text, behind a
	/// synchronized Hashtable so instances on several threads can share lookups and writes.
	/// </summary>
	internal sealed class ParamsCache
	{
		Hashtable _paramCache = 
			Hashtable.Synchronized(new Hashtable());
		
		const string C_KEY_STRING = "Key:";

		/// <summary>
		/// Drops the cached list for this command's key, so the next DeriveParameters call asks the
		/// server again.
		/// </summary>
		public void Clear(System.Data.SqlClient.SqlCommand cdo)
		{
			string key = GetHashKey(cdo);
			if (_paramCache.ContainsKey(key))
				_paramCache.Remove(key);
		}
		
		public void DeriveParameters
			(System.Data.SqlClient.SqlCommand cdo)
		{
			// A cache hit copies the stored parameters onto the command. A miss asks the server
			// and stores the result, which also leaves the command's own parameters filled.
			if (!GetCachedParameters(cdo))
				CacheParameters(cdo);
		}

		private bool GetCachedParameters
			(System.Data.SqlClient.SqlCommand cdo)
		{
			string key = GetHashKey(cdo);

			if (_paramCache.ContainsKey(key))
			{
				System.Data.SqlClient.SqlParameter[] paramArray 
					= (System.Data.SqlClient.SqlParameter[])_paramCache[key];

				// Any parameters already on the command are discarded before the cached set is
				// copied in.
				cdo.Parameters.Clear();

				foreach (System.Data.SqlClient.SqlParameter 
					param in paramArray)
				{
					// Each parameter is cloned because a SqlParameter can belong to only one
					// command's collection at a time. The stored originals are never attached to a
					// command.
					cdo.Parameters.Add(((System.Data.SqlClient.SqlParameter)
						((ICloneable)param).Clone()));
				}
				return true;
			}

			return false;
		}

		private string GetHashKey
			(System.Data.SqlClient.SqlCommand cdo)
		{
			// Two commands share cached parameters only when both the full connection string and
			// the command text match exactly, for example "Key:" + "Server=x;..." + ":" + "dbo.P".
			return C_KEY_STRING 
				+ cdo.Connection.ConnectionString 
				+ ":" + cdo.CommandText;
		}

		private void CacheParameters
			(System.Data.SqlClient.SqlCommand cdo)
		{
			// connection wasnt open in some cases
			if (cdo.Connection.State != ConnectionState.Open)
			    cdo.Connection.Open();


			// SqlCommandBuilder.DeriveParameters queries the server for the procedure's parameters
			// and replaces the command's collection with them, so it needs an open connection and
			// a stored-procedure command.
			System.Data.SqlClient.SqlCommandBuilder.DeriveParameters(cdo);


			System.Data.SqlClient.SqlParameter[] paramArray 
				= new System.Data.SqlClient.SqlParameter[cdo.Parameters.Count];
			int i = 0;
			foreach (System.Data.SqlClient.SqlParameter param in 
			                                               cdo.Parameters)
			{
				// Clones are stored so later changes to this command's parameter values do not
				// alter the cached definitions.
				paramArray[i] = ((System.Data.SqlClient.SqlParameter)
					((ICloneable)param).Clone());
				i++;
			}
			// The indexer replaces an existing key, so two threads caching the same procedure at
			// once both succeed.
			_paramCache[GetHashKey(cdo)] = paramArray;
		}

	}
	#endregion
}
