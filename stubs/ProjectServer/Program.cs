// Stand-in for Project Server / Project Online (Project Web App): a loopback HTTP server answering from its own store.
// Usage: dotnet run --project stubs/ProjectServer -- [--port 8787] [--store stubs/ProjectServer/store.json] [--save file]
// PwaUrl is then http://127.0.0.1:<port>/pwa (any first path segment works). Each protocol is one IRequestHandler in its
// own file, picked by a marker in the request path; new handlers (e.g. the PSI web services) are found by reflection.
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Net;
using System.Text;

namespace ProjectServerStandIn
{
  /// <summary>
  /// One protocol of the server: answers the requests whose path holds <see cref="PathMarker"/>.
  /// </summary>
  public interface IRequestHandler
  {
    string PathMarker { get; }

    void Handle(HttpListenerContext context, Store store);
  }

  public static class Program
  {
    public static int Main(string[] args)
    {
      var port = 8787;
      var storeFile = Path.Combine(AppContext.BaseDirectory, "store.json");
      string saveFile = null;
      for (int i = 0; i + 1 < args.Length; i += 2)
      {
        switch (args[i])
        {
          case "--port": port = int.Parse(args[i + 1]); break;
          case "--store": storeFile = args[i + 1]; break;
          case "--save": saveFile = args[i + 1]; break;
          default: Console.Error.WriteLine("unknown option " + args[i]); return 2;
        }
      }

      var store = Store.Load(storeFile, saveFile);
      var handlers = typeof(Program).Assembly.GetTypes()
        .Where(t => typeof(IRequestHandler).IsAssignableFrom(t) && !t.IsAbstract && !t.IsInterface)
        .Select(t => (IRequestHandler)Activator.CreateInstance(t)).ToList();

      var listener = new HttpListener();
      listener.Prefixes.Add(string.Format("http://127.0.0.1:{0}/", port));
      listener.Start();
      Console.WriteLine("Project Server stand-in listening on http://127.0.0.1:{0}/pwa (store {1})", port, storeFile);
      Console.CancelKeyPress += (s, e) => { e.Cancel = true; listener.Stop(); };

      while (listener.IsListening)
      {
        HttpListenerContext context;
        try { context = listener.GetContext(); }
        catch (HttpListenerException) { break; }
        catch (ObjectDisposedException) { break; }
        Serve(context, store, handlers);
      }
      return 0;
    }

    /// <summary>
    /// Requests are served one at a time, so handlers need no locking of the store.
    /// </summary>
    private static void Serve(HttpListenerContext context, Store store, List<IRequestHandler> handlers)
    {
      var path = Uri.UnescapeDataString(context.Request.Url.AbsolutePath);
      try
      {
        var cookie = context.Request.Cookies["SPOIDCRL"];
        if (cookie != null && !store.IsSignedIn(cookie.Value))
        {
          WriteText(context.Response, 401, "text/plain", "Unknown SPOIDCRL cookie");
          return;
        }

        var handler = handlers.FirstOrDefault(h => path.IndexOf(h.PathMarker, StringComparison.OrdinalIgnoreCase) >= 0);
        if (handler == null)
        {
          WriteText(context.Response, 404, "text/plain", "No handler for " + path);
          return;
        }
        handler.Handle(context, store);
      }
      catch (Exception ex)
      {
        Console.Error.WriteLine("{0} {1}: {2}", context.Request.HttpMethod, path, ex);
        try { WriteText(context.Response, 500, "text/plain", ex.Message); } catch (Exception) { }
      }
      finally
      {
        try { context.Response.Close(); } catch (Exception) { }
      }
    }

    public static string ReadBody(HttpListenerRequest request)
    {
      using (var reader = new StreamReader(request.InputStream, request.ContentEncoding ?? Encoding.UTF8))
      {
        return reader.ReadToEnd();
      }
    }

    public static void WriteText(HttpListenerResponse response, int status, string contentType, string text)
    {
      var bytes = Encoding.UTF8.GetBytes(text);
      response.StatusCode = status;
      response.ContentType = contentType;
      response.ContentLength64 = bytes.Length;
      response.OutputStream.Write(bytes, 0, bytes.Length);
    }
  }
}
