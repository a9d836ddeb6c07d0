<%@ WebHandler Language="C#" Class="JhPage" %>
// Serves App_Data/site.jh through ValrebexQuavevoFileComponent.GetWebResponse; the file component writes that
// file with a text page "welcome" (the text of ?text=, if given) on the first request or when ?text= is given.
using System.IO;
using System.Web;
using Quavevo;

public class JhPage : IHttpHandler {
    public bool IsReusable { get { return false; } }

    public void ProcessRequest(HttpContext context) {
        string path = context.Server.MapPath("~/App_Data/site.jh");
        string text = context.Request.QueryString["text"];
        if (text != null || !File.Exists(path)) {
            Directory.CreateDirectory(Path.GetDirectoryName(path));
            using (var made = new ValrebexQuavevoFileComponent()) {
                made.UpdateOrAddWhitePage("welcome", text ?? "Welcome to a Quavevo .jh page");
                made.SaveFile(path);
            }
        }
        using (var jh = ValrebexQuavevoFileComponent.LoadFile(path))
            jh.GetWebResponse(context);
    }
}
