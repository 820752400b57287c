// Stand-in for the parking office's PDAService web service (GT/ws/PDAService.asmx), which the
// handheld calls through WebReference.PDAService (TicketClass.vb). Same namespace and methods:
//   WriteData(FileName, PDAData): appends the data to that file in the upload folder.
//   GetData(SQL, dsname, Password): runs the SQL on the server database (a SQLite file made from
//   server.sql) and returns the rows as a DataSet named dsname; a wrong password is a SOAP fault.
// Its settings are the appSettings of web.config (Password, Database, UploadFolder); relative
// paths are from the application's folder.
using System;
using System.Data;
using System.IO;
using System.Text;
using System.Web;
using System.Web.Configuration;
using System.Web.Services;
using System.Web.Services.Protocols;
using Mono.Data.Sqlite;

[WebService(Namespace = "http://tempuri.org/")]
[WebServiceBinding(Name = "PDAServiceSoap", ConformsTo = WsiProfiles.BasicProfile1_1)]
public class PDAService : WebService
{
    [WebMethod]
    public string WriteData(string FileName, string PDAData)
    {
        string folder = Setting("UploadFolder");
        Directory.CreateDirectory(folder);
        // Only a file name: the data never lands outside the upload folder.
        File.AppendAllText(Path.Combine(folder, Path.GetFileName(FileName)), PDAData, new UTF8Encoding(false));
        return "OK";
    }

    [WebMethod]
    public DataSet GetData(string SQL, string dsname, string Password)
    {
        if (Password != Setting("Password"))
            throw new SoapException("Wrong password", SoapException.ClientFaultCode);
        var data = new DataSet(dsname);
        using (var connection = new SqliteConnection("Data Source=" + Setting("Database")))
        using (var adapter = new SqliteDataAdapter(SQL, connection))
        {
            adapter.Fill(data, dsname);
        }
        return data;
    }

    private static string Setting(string name)
    {
        string value = WebConfigurationManager.AppSettings[name] ?? "";
        return name == "Password" ? value : Path.Combine(HttpRuntime.AppDomainAppPath, value);
    }
}
