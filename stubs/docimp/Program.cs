// Stand-in for the docimp web service (docupload/docimp) that renovationi30's GetCODE128 asks.
// A small HTTP server on 127.0.0.1: the program's URL stays as written and reaches it through the
// standard http_proxy setting (http_proxy=http://127.0.0.1:PORT). It does the import: it reads
// index_key, datatext (the Base64 case file) and arccheck, keeps the decoded document in its
// folder as <index_key>.<n>.json, and answers the document's code: the index key and the running
// number of its imports, at most 20 characters. A request without index_key or with datatext that
// is not Base64 gets 400.
// Usage: mono docimp.exe PORT FOLDER
using System;
using System.Collections.Generic;
using System.IO;
using System.Net;
using System.Net.Sockets;
using System.Text;
using System.Web;

class Program
{
    static void Main(string[] args)
    {
        int port = int.Parse(args[0]);
        string folder = args.Length > 1 ? args[1] : ".";
        Directory.CreateDirectory(folder);
        Dictionary<string, int> imports = new Dictionary<string, int>();
        TcpListener listener = new TcpListener(IPAddress.Loopback, port);
        listener.Start();
        Console.WriteLine("docimp listening on 127.0.0.1:" + port);
        while (true)
        {
            using (TcpClient client = listener.AcceptTcpClient())
            using (NetworkStream stream = client.GetStream())
            {
                StreamReader reader = new StreamReader(stream, Encoding.ASCII);
                string requestLine = reader.ReadLine() ?? "";
                while (!string.IsNullOrEmpty(reader.ReadLine())) { }
                string status = "200 OK", body;
                try
                {
                    string target = requestLine.Split(' ')[1];
                    var query = HttpUtility.ParseQueryString(target.Contains("?") ? target.Substring(target.IndexOf('?') + 1) : "");
                    string key = query["index_key"];
                    if (string.IsNullOrEmpty(key)) throw new FormatException("index_key is missing");
                    string document = Encoding.UTF8.GetString(Convert.FromBase64String(query["datatext"] ?? ""));
                    int n;
                    imports.TryGetValue(key, out n);
                    imports[key] = ++n;
                    File.WriteAllText(Path.Combine(folder, key + "." + n + ".json"), document);
                    body = key + "-" + n;
                    if (body.Length > 20) body = body.Substring(body.Length - 20);
                    Console.WriteLine("imported " + key + " (arccheck " + query["arccheck"] + "): " + body);
                }
                catch (Exception ex)
                {
                    status = "400 Bad Request";
                    body = ex.Message;
                }
                byte[] content = Encoding.UTF8.GetBytes(body);
                byte[] head = Encoding.ASCII.GetBytes("HTTP/1.1 " + status + "\r\nContent-Type: text/plain; charset=utf-8\r\nContent-Length: " + content.Length + "\r\nConnection: close\r\n\r\n");
                stream.Write(head, 0, head.Length);
                stream.Write(content, 0, content.Length);
            }
        }
    }
}
