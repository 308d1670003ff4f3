// Stand-in for COM activation of AxisVM's classes: where project code writes `New AxisVMLines3dClass()` or
// `New AxisVMApplication`, Mono asks RemotingConfiguration first. Each stand-in class of this assembly is registered
// for the 009 class it derives from; `New` then gets a proxy whose calls run on a fresh stand-in object (the
// application: the host's own).
using System;
using System.Collections;
using System.Collections.Generic;
using System.Linq;
using System.Reflection;
using System.Runtime.InteropServices;
using System.Runtime.Remoting;
using System.Runtime.Remoting.Channels;
using System.Runtime.Remoting.Messaging;
using AxisVMHost.StandIns;

namespace AxisVMHost
{
    public static class Activation
    {
        const string Scheme = "standin:";
        static readonly Dictionary<string, Func<object>> create = new Dictionary<string, Func<object>>();
        /// <summary>The application object that `New AxisVMApplication` gives: the running host's.</summary>
        public static Application App;

        public static void Register(Application app)
        {
            App = app;
            if (create.Count > 0) return;
            foreach (var t in typeof(Activation).Assembly.GetTypes().Where(t => t.BaseType != null && t.BaseType.IsImport && t.BaseType.Namespace == "AxisVM"))
            {
                create[Scheme + t.Name] = t == typeof(Application) ? (Func<object>)(() => App) : () => StandIn.New(t);
                RemotingConfiguration.RegisterWellKnownClientType(t.BaseType, Scheme + t.Name);
            }
            ChannelServices.RegisterChannel(new Channel(), false);
        }

        class Channel : IChannelSender
        {
            public string ChannelName => "standin";
            public int ChannelPriority => 1;
            public string Parse(string url, out string objectUri) { objectUri = url; return url; }
            public IMessageSink CreateMessageSink(string url, object remoteChannelData, out string objectUri)
            {
                objectUri = url;
                if (url == null || !create.TryGetValue(url, out var make)) return null;
                // Mono keeps one proxy per url: dropping it gives each `New` its own object.
                var uris = (Hashtable)typeof(RemotingServices).GetField("uri_hash", BindingFlags.NonPublic | BindingFlags.Static).GetValue(null);
                lock (uris) uris.Remove(url);
                return Sink.For(make());
            }
        }

        /// <summary>Mono runs a COM class's constructor on the proxy's sink as if it were the COM object and caches that
        /// object's IUnknown until exit; so the sink is a COM-shaped object with a harmless IUnknown of its own.</summary>
        [ComImport, Guid("6F1E5C2A-3B7D-4E8A-9C41-2D5B8E7F0A13")]
        class ComShape { }

        class Sink : ComShape, IMessageSink
        {
            [DllImport("libc")] static extern IntPtr dlsym(IntPtr handle, string name);
            static IntPtr vtable;
            object target;

            public static Sink For(object target)
            {
                var s = StandIn.New<Sink>(x => x.target = target);
                if (vtable == IntPtr.Zero)
                {
                    var noop = dlsym(IntPtr.Zero, "getpid");
                    vtable = Marshal.AllocHGlobal(3 * IntPtr.Size);
                    for (int i = 0; i < 3; i++) Marshal.WriteIntPtr(vtable, i * IntPtr.Size, noop);
                }
                var unknown = Marshal.AllocHGlobal(IntPtr.Size);
                Marshal.WriteIntPtr(unknown, vtable);
                typeof(object).Assembly.GetType("System.__ComObject").GetField("iunknown", BindingFlags.NonPublic | BindingFlags.Instance).SetValue(s, unknown);
                return s;
            }

            public IMessageSink NextSink => null;
            public IMessageCtrl AsyncProcessMessage(IMessage msg, IMessageSink replySink) => throw new NotSupportedException();
            public IMessage SyncProcessMessage(IMessage msg)
            {
                var call = (IMethodCallMessage)msg;
                var args = call.Args;
                try { return new ReturnMessage(call.MethodBase.Invoke(target, args), args, args.Length, call.LogicalCallContext, call); }
                catch (TargetInvocationException e) { return new ReturnMessage(e.InnerException, call); }
            }
        }
    }
}
