// Starts the BeldatixNet stand-in node: beldatixnet-node.exe [port] [user:password ...] [site:TARGET=ACTION|DATA ...]
// Lines on standard input: "options" sends the server options, "alert <title>|<text>" a Sivert alert, "quit" ends.
using System;
using System.Collections.Generic;
using System.Threading;
using Quavevo.Networking.BeldatixNet.Protocolls.ValrebexQuavevoAdvanceServerices;

namespace BeldatixNetNode
{
	static class Program
	{
		static void Main(string[] args)
		{
			var accounts = new Dictionary<string, string>();
			var sites = new Dictionary<string, ValrebexObvoViaConnectionActonDataReturn>();
			for (int i = 1; i < args.Length; i++)
			{
				if (args[i].StartsWith("site:"))
				{
					var site = args[i].Substring(5).Split(new[] { '=', '|' }, 3);
					if (site.Length == 3) sites[site[0]] = new ValrebexObvoViaConnectionActonDataReturn { Action = site[1], Data = site[2] };
					continue;
				}
				var pair = args[i].Split(new[] { ':' }, 2);
				if (pair.Length == 2) accounts[pair[0]] = pair[1];
			}
			var node = new Node(args.Length > 0 ? int.Parse(args[0]) : 2147, accounts, sites);
			node.Start();
			Console.WriteLine("BeldatixNet node listening on 127.0.0.1:" + node.Port);
			string line;
			while ((line = Console.ReadLine()) != "quit")
			{
				if (line == null) Thread.Sleep(Timeout.Infinite);
				else if (line == "options") node.SendOptions();
				else if (line.StartsWith("alert "))
				{
					var parts = line.Substring(6).Split(new[] { '|' }, 2);
					node.SendAlert(new ValrebexQuavevoSivertAlert { AlertSource = "beldatixnet-node", AlertType = "info", AlertTitle = parts[0], AlertText = parts.Length > 1 ? parts[1] : "" });
				}
			}
			node.Stop();
		}
	}
}
