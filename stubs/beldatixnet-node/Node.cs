// Stand-in for a BeldatixNet node (the outside server 012's NetworkConnection connects to on TCP port 2147).
// Speaks its frames: one JSON BeldatixNetFrame a line, the inner message Base64. Answers jh-jenninet/jh-xcsr with
// its server options, checks jh-xauth/login against the accounts it holds, relays jh-jenninet/payload frames to
// the other connected clients, answers AlkaNet queries (valrebexobvovia/connection payloads) with the action and
// data of the site asked for from the sites it holds, and sends Sivert alerts and server options on request.
using System;
using System.Collections.Generic;
using System.IO;
using System.Net;
using System.Net.Sockets;
using System.Runtime.Serialization;
using System.Runtime.Serialization.Json;
using System.Text;
using System.Threading;
using Quavevo.Networking.BeldatixNet.Protocolls.JSocProtocolls.Main;
using Quavevo.Networking.BeldatixNet.Protocolls.JSocProtocolls.OldXetra;
using Quavevo.Networking.BeldatixNet.Protocolls.ValrebexQuavevoAdvanceServerices;

namespace BeldatixNetNode
{
	public class Node
	{
		readonly TcpListener listener;
		readonly Dictionary<string, string> accounts;
		readonly Dictionary<string, ValrebexObvoViaConnectionActonDataReturn> sites;
		readonly Dictionary<StreamWriter, TcpClient> clients = new Dictionary<StreamWriter, TcpClient>();

		public Node(int port, IDictionary<string, string> accounts, IDictionary<string, ValrebexObvoViaConnectionActonDataReturn> sites)
		{
			listener = new TcpListener(IPAddress.Loopback, port);
			this.accounts = new Dictionary<string, string>(accounts);
			this.sites = new Dictionary<string, ValrebexObvoViaConnectionActonDataReturn>(sites);
		}

		public int Port => ((IPEndPoint)listener.LocalEndpoint).Port;

		public void Start()
		{
			listener.Start();
			new Thread(Accept) { IsBackground = true }.Start();
		}

		public void Stop()
		{
			listener.Stop();
			lock (clients) foreach (var c in clients.Values) c.Close();
		}

		public void SendAlert(ValrebexQuavevoSivertAlert alert) => Broadcast("valrebexquavevo/sivertalert", Write(alert), null);

		public void SendOptions() => Broadcast("jh-jenninet/server-options", "", null);

		void Accept()
		{
			try
			{
				while (true)
				{
					var c = listener.AcceptTcpClient();
					new Thread(() => Serve(c)) { IsBackground = true }.Start();
				}
			}
			catch (SocketException) { }
			catch (ObjectDisposedException) { }
			catch (InvalidOperationException) { }
		}

		void Serve(TcpClient c)
		{
			var r = new StreamReader(c.GetStream());
			var w = new StreamWriter(c.GetStream());
			lock (clients) clients.Add(w, c);
			try
			{
				string line;
				while ((line = r.ReadLine()) != null)
				{
					BeldatixNetFrame frame;
					try { frame = Read<BeldatixNetFrame>(line); }
					catch (SerializationException) { continue; }
					switch (frame.Type)
					{
						case "jh-jenninet/jh-xcsr":
							Send(w, "jh-jenninet/server-options", "");
							break;
						case "jh-xauth/login":
							var login = Read<XauthRequest>(Decode(frame.Message));
							bool ok = login.Username != null && accounts.TryGetValue(login.Username, out var pw) && pw == login.Password;
							Send(w, "jh-xauth/loginresponse", Write(new LoginResponse { IsSuccessfull = ok, jhToken = ok ? Guid.NewGuid().ToString() : null }));
							break;
						case "jh-jenninet/payload":
							var payload = Read<BeldatixNetPayload>(Decode(frame.Message));
							if (payload.Protocoll != "valrebexobvovia/connection")
							{
								Broadcast(frame.Type, Decode(frame.Message), w);
								break;
							}
							var query = Read<ValrebexObvoViaConnectionNotifiycation>(payload.Payload);
							if (query.TargetSite == null || !sites.TryGetValue(query.TargetSite, out var site))
								site = new ValrebexObvoViaConnectionActonDataReturn { Action = "unknown", Data = query.TargetSite };
							Send(w, frame.Type, Write(new BeldatixNetPayload { Protocoll = payload.Protocoll, Payload = Write(site) }));
							break;
					}
				}
			}
			catch (IOException) { }
			catch (ObjectDisposedException) { }
			finally
			{
				lock (clients) clients.Remove(w);
				c.Close();
			}
		}

		void Broadcast(string type, string message, StreamWriter except)
		{
			List<StreamWriter> all;
			lock (clients) all = new List<StreamWriter>(clients.Keys);
			foreach (var w in all)
				if (w != except)
					try { Send(w, type, message); } catch (IOException) { } catch (ObjectDisposedException) { }
		}

		void Send(StreamWriter w, string type, string message)
		{
			var frame = new BeldatixNetFrame { Type = type, Host = "127.0.0.1", Message = Convert.ToBase64String(Encoding.Default.GetBytes(message)) };
			lock (w)
			{
				w.WriteLine(Write(frame));
				w.Flush();
			}
		}

		static string Decode(string base64) => Encoding.Default.GetString(Convert.FromBase64String(base64 ?? ""));

		static T Read<T>(string json)
		{
			using (var s = new MemoryStream(Encoding.UTF8.GetBytes(json)))
				return (T)new DataContractJsonSerializer(typeof(T)).ReadObject(s);
		}

		static string Write<T>(T value)
		{
			using (var s = new MemoryStream())
			{
				new DataContractJsonSerializer(typeof(T)).WriteObject(s, value);
				return Encoding.UTF8.GetString(s.ToArray());
			}
		}
	}
}
