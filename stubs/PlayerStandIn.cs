/*
 * Stand-in for the player ActiveX control, a Windows .ocx that is not to be had: the object
 * registered under GVSinglePlayerClass's CLSID. It holds only what the program calls: IPAddress,
 * UserID, Password and Login(), and the connection point for _DGVSinglePlayerEvents. Login() calls
 * LoginOK on every advised sink when address, user and password are all set, LoginFail otherwise,
 * and prints one line with the address and user it got. No network. As a RealProxy, its transparent
 * proxy answers for _DGVSinglePlayer without this class writing that interface's other members.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using System.Reflection;
using System.Runtime.InteropServices.ComTypes;
using System.Runtime.Remoting;
using System.Runtime.Remoting.Messaging;
using System.Runtime.Remoting.Proxies;
using GVSINGLEPLAYERLib;

namespace CamGuardStubs
{
    public class PlayerStandIn : RealProxy, IRemotingTypeInfo, IConnectionPointContainer, IConnectionPoint
    {
        readonly Dictionary<int, _DGVSinglePlayerEvents> sinks = new Dictionary<int, _DGVSinglePlayerEvents>();

        int lastCookie;

        public PlayerStandIn() : base(typeof(_DGVSinglePlayer))
        {
        }

        public string IPAddress { get; set; }

        public string UserID { get; set; }

        public string Password { get; set; }

        public bool Login()
        {
            Console.WriteLine("Player stand-in: login to " + IPAddress + " as " + UserID);
            bool ok = !string.IsNullOrEmpty(IPAddress) && !string.IsNullOrEmpty(UserID) && !string.IsNullOrEmpty(Password);
            foreach (_DGVSinglePlayerEvents sink in sinks.Values.ToList())
            {
                if (ok)
                    sink.LoginOK();
                else
                    sink.LoginFail(-1);
            }
            return ok;
        }

        // A call through the proxy runs the member of this class with the same name and parameters.
        public override IMessage Invoke(IMessage msg)
        {
            var call = (IMethodCallMessage)msg;
            MethodInfo member = GetType().GetMethod(call.MethodName, (Type[])call.MethodSignature);
            if (member == null)
                return new ReturnMessage(new NotSupportedException(call.MethodName + " is not in the player stand-in"), call);
            object[] args = call.Args;
            object result = member.Invoke(this, args);
            return new ReturnMessage(result, args, args.Length, call.LogicalCallContext, call);
        }

        public string TypeName { get; set; }

        public bool CanCastTo(Type fromType, object o)
        {
            return fromType == typeof(_DGVSinglePlayer) || fromType.IsInstanceOfType(this);
        }

        public void FindConnectionPoint(ref Guid riid, out IConnectionPoint ppCP)
        {
            ppCP = riid == typeof(_DGVSinglePlayerEvents).GUID ? this : null;
        }

        public void Advise(object pUnkSink, out int pdwCookie)
        {
            pdwCookie = ++lastCookie;
            sinks.Add(pdwCookie, (_DGVSinglePlayerEvents)pUnkSink);
        }

        public void Unadvise(int dwCookie)
        {
            sinks.Remove(dwCookie);
        }

        public void EnumConnectionPoints(out IEnumConnectionPoints ppEnum) { throw new NotImplementedException(); }

        public void GetConnectionInterface(out Guid pIID) { throw new NotImplementedException(); }

        public void GetConnectionPointContainer(out IConnectionPointContainer ppCPC) { throw new NotImplementedException(); }

        public void EnumConnections(out IEnumConnections ppEnum) { throw new NotImplementedException(); }
    }
}
