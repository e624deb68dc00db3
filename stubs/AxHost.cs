// Stand-in for System.Windows.Forms.AxHost's ActiveX hosting, which Mono does not do off Windows.
// Given the CLSID it makes the stub control of this folder that stands for that ActiveX control,
// shows it filling the host, and hands it out through GetOcx as any interface the wrapper casts to:
// each call is forwarded by name to the stub's member of that name.
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Linq;
using System.Reflection;
using System.Runtime.Remoting;
using System.Runtime.Remoting.Messaging;
using System.Runtime.Remoting.Proxies;
using System.Windows.Forms;

namespace Stubs
{
    public class AxHost : Control, ISupportInitialize
    {
        private readonly Guid clsid;
        private StubControl control;

        public AxHost(string clsid)
        {
            this.clsid = new Guid(clsid);
        }

        [Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public System.Windows.Forms.AxHost.State OcxState { get; set; }

        public void BeginInit()
        {
        }

        public void EndInit()
        {
            Attach();
        }

        protected override void OnHandleCreated(EventArgs e)
        {
            Attach();
            base.OnHandleCreated(e);
        }

        private void Attach()
        {
            if (control != null) return;
            Type type = typeof(AxHost).Assembly.GetTypes().First(t => t.IsSubclassOf(typeof(StubControl)) && t.GUID == clsid);
            control = (StubControl)Activator.CreateInstance(type);
            control.Dock = DockStyle.Fill;
            Controls.Add(control);
            AttachInterfaces();
            CreateSink();
        }

        protected override void Dispose(bool disposing)
        {
            if (disposing && control != null) DetachSink();
            base.Dispose(disposing);
        }

        protected virtual void AttachInterfaces()
        {
        }

        protected virtual void CreateSink()
        {
        }

        protected virtual void DetachSink()
        {
        }

        public object GetOcx()
        {
            return control == null ? null : new Forwarder(control).GetTransparentProxy();
        }

        /// <summary>Connects the wrapper's event multicaster to the stub control behind an ocx.</summary>
        public class ConnectionPointCookie
        {
            private readonly StubControl source;
            private readonly object sink;

            public ConnectionPointCookie(object source, object sink, Type eventInterface)
            {
                this.source = ((Forwarder)RemotingServices.GetRealProxy(source)).Target;
                this.sink = sink;
                this.source.Sinks.Add(sink);
            }

            public void Disconnect()
            {
                source.Sinks.Remove(sink);
            }
        }

        private class Forwarder : RealProxy, IRemotingTypeInfo
        {
            internal readonly StubControl Target;

            public Forwarder(StubControl target) : base(typeof(MarshalByRefObject))
            {
                Target = target;
            }

            public string TypeName { get; set; }

            public bool CanCastTo(Type fromType, object o)
            {
                return true;
            }

            public override IMessage Invoke(IMessage msg)
            {
                var call = (IMethodCallMessage)msg;
                object[] args = call.Args;
                try
                {
                    object result = Target.CallMember(call.MethodName, args);
                    return new ReturnMessage(result, args, args.Length, call.LogicalCallContext, call);
                }
                catch (TargetInvocationException e)
                {
                    return new ReturnMessage(e.InnerException, call);
                }
                catch (Exception e)
                {
                    return new ReturnMessage(e, call);
                }
            }
        }
    }

    /// <summary>The stub of an ActiveX control: it calls its events on the sinks connected to it.</summary>
    public class StubControl : Control
    {
        internal readonly List<object> Sinks = new List<object>();

        internal object CallMember(string name, object[] args)
        {
            return GetType().InvokeMember(name, BindingFlags.InvokeMethod | BindingFlags.Public | BindingFlags.Instance, null, this, args);
        }

        protected void Raise(string name, params object[] args)
        {
            foreach (object sink in Sinks.ToArray())
                sink.GetType().InvokeMember(name, BindingFlags.InvokeMethod | BindingFlags.Public | BindingFlags.Instance, null, sink, args);
        }
    }
}
