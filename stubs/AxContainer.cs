// Stand-in for the ActiveX container's activation of a control (COM's class registry and
// CoCreateInstance, which Mono's AxHost lacks): finds the stand-in control by the wrapper's
// CLSID, gives it to the AxHost (Mono's GetOcx returns AxHost's field "instance") and runs the
// wrapper's own AttachInterfaces. The wrapper casts the control to its interface; a proxy lets
// those calls reach the stand-in by name, and a stand-in method takes the leading arguments it uses.
using System;
using System.Linq;
using System.Reflection;
using System.Runtime.Remoting;
using System.Runtime.Remoting.Messaging;
using System.Runtime.Remoting.Proxies;
using System.Windows.Forms;

namespace OcxStandIns
{
    public static class AxContainer
    {
        public static void Activate(AxHost host)
        {
            const BindingFlags flags = BindingFlags.Instance | BindingFlags.NonPublic;
            Guid clsid = new Guid(host.GetType().GetCustomAttribute<AxHost.ClsidAttribute>().Value);
            Type type = typeof(AxContainer).Assembly.GetTypes().First(t => t.GUID == clsid);
            object control = new ByName(Activator.CreateInstance(type)).GetTransparentProxy();
            typeof(AxHost).GetField("instance", flags).SetValue(host, control);
            typeof(AxHost).GetMethod("AttachInterfaces", flags).Invoke(host, null);
        }

        private class ByName : RealProxy, IRemotingTypeInfo
        {
            private readonly object target;

            public ByName(object target) : base(typeof(MarshalByRefObject))
            {
                this.target = target;
            }

            public string TypeName { get; set; }

            public bool CanCastTo(Type type, object o)
            {
                return true;
            }

            public override IMessage Invoke(IMessage msg)
            {
                IMethodCallMessage call = (IMethodCallMessage)msg;
                MethodInfo method = target.GetType().GetMethod(call.MethodName);
                object[] args = call.Args.Take(method.GetParameters().Length).ToArray();
                try
                {
                    return new ReturnMessage(method.Invoke(target, args), call.Args, call.ArgCount, call.LogicalCallContext, call);
                }
                catch (TargetInvocationException e)
                {
                    return new ReturnMessage(e.InnerException, call);
                }
            }
        }
    }
}
