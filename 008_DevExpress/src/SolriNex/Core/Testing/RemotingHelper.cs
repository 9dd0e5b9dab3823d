using System;
using System.Collections;
using System.Runtime.Remoting.Channels;
using System.Runtime.Remoting;
using System.Security.Principal;

namespace DevExpress.SolriNex.Core.Testing {
	public class RemotingHelper {
		/// <summary>
		/// Reuses a channel already registered under the name; otherwise creates one with binary
		/// formatters, full type filtering and access for the current Windows user. Exceptions are
		/// swallowed, so the caller may get null.
		/// </summary>
		static IChannel RegisterChannel(string name) {
			IChannel channel = null;
			try {
				channel = ChannelServices.GetChannel(name);
				if(channel != null)
					return channel;
				Hashtable properties = new Hashtable();
				properties.Add("name", name);
				properties.Add("portName", name);
				properties.Add("typeFilterLevel", "Full");
				properties.Add("authorizedGroup", WindowsIdentity.GetCurrent().Name);
				channel = new System.Runtime.Remoting.Channels.Ipc.IpcChannel(properties, 
					new System.Runtime.Remoting.Channels.BinaryClientFormatterSinkProvider(properties, null),
					new System.Runtime.Remoting.Channels.BinaryServerFormatterSinkProvider(properties, null));
				ChannelServices.RegisterChannel(channel, false);
			}
			catch(Exception) {
			}
			return channel;
		}
		public static string GetChannelName() {
			return Guid.NewGuid().ToString() + "UnitTestRunnerServer";
		}
		public static IChannel RegisterServerChannel(Type type, string name) {
			IChannel result = RegisterChannel(name);
			// The service type is registered whether or not the channel was created.
			RemotingConfiguration.RegisterWellKnownServiceType(type, "UnitTestRunner", WellKnownObjectMode.SingleCall);
			return result;
		}
		public static void UnregisterServerChannel(IChannel channel) {
			if(channel == null)
				return;
			IChannelReceiver receiver = channel as IChannelReceiver;
			if(receiver != null)
				receiver.StopListening(null);
			ChannelServices.UnregisterChannel(channel);
		}
		public T GetRemouteObject<T>(string serverChannelName) {
			string channelSuffix = Guid.NewGuid().ToString().Replace("-", "");
			// The random suffix keeps each client channel name distinct from other clients.
			RegisterChannel("UnitTestRunnerClient" + channelSuffix + serverChannelName);
			Type objectType = typeof(T);
			string url = String.Format("ipc://{0}/UnitTestRunner", serverChannelName);
			var serverObject = (T)RemotingServices.Connect(objectType, url);
			return serverObject;
		}
	}
}
