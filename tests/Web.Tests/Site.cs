using System;
using System.Collections.Generic;
using System.Net;
using System.Text;
using System.Web.Script.Serialization;
using MySql.Data.MySqlClient;

namespace JALSAVEL.Tests
{
    /// <summary>The site started by web/start.sh and its database.</summary>
    static class Site
    {
        public const string Url = "http://127.0.0.1:8710/";
        const string Db = "server=127.0.0.1;port=3306;database=jalsavel;uid=jalsavel;pwd=jalsavel;CharSet=utf8mb4";

        public static string Get(string path)
        {
            using (var web = new WebClient { Encoding = Encoding.UTF8 })
                return web.DownloadString(Url + path);
        }

        /// <summary>POSTs the arguments as JSON to a ScriptM method and answers its "d".</summary>
        public static Dictionary<string, object> Call(string method, object args)
        {
            var json = new JavaScriptSerializer();
            using (var web = new WebClient { Encoding = Encoding.UTF8 })
            {
                web.Headers[HttpRequestHeader.ContentType] = "application/json; charset=utf-8";
                var answer = json.Deserialize<Dictionary<string, object>>(web.UploadString(Url + "MScript.asmx/" + method, json.Serialize(args)));
                return (Dictionary<string, object>)answer["d"];
            }
        }

        /// <summary>Runs SQL with the values given as @p0, @p1, ... and answers the first column of the first row.</summary>
        public static object Sql(string sql, params object[] values)
        {
            using (var c = new MySqlConnection(Db))
            {
                c.Open();
                var cmd = new MySqlCommand(sql, c);
                for (int i = 0; i < values.Length; i++)
                    cmd.Parameters.AddWithValue("@p" + i, values[i]);
                return cmd.ExecuteScalar();
            }
        }
    }
}
