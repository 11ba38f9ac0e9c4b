/*
 * Stand-in for the ActiveX container that Windows' AxHost brings and Mono's lacks. Install()
 * patches Mono's System.Windows.Forms.AxHost at run time with Lib.Harmony: Visible, handle
 * creation, focus and keys behave as a plain Control's; EndInit creates the object registered for
 * the control's CLSID, so that GetOcx() returns it, then calls AttachInterfaces and CreateSink, as
 * Windows does when it brings a control up; ConnectionPointCookie advises the sink on the object's
 * connection point for the event interface, Disconnect unadvises it, and no finalizer runs;
 * Dispose hands no managed object to ReleaseComObject. Main is the launcher: it installs this,
 * then runs the entry point of the program named by its first argument with the other arguments.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using System.Reflection;
using System.Reflection.Emit;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices.ComTypes;
using System.Windows.Forms;
using HarmonyLib;

namespace CamGuardStubs
{
    public static class AxContainer
    {
        // What the registry holds under each CLSID: the object that creating the control makes.
        static readonly Dictionary<Guid, Func<object>> Registered = new Dictionary<Guid, Func<object>>
        {
            { typeof(GVSINGLEPLAYERLib.GVSinglePlayerClass).GUID, () => new PlayerStandIn().GetTransparentProxy() },
        };

        static readonly ConditionalWeakTable<AxHost.ConnectionPointCookie, Tuple<IConnectionPoint, int>> Connections =
            new ConditionalWeakTable<AxHost.ConnectionPointCookie, Tuple<IConnectionPoint, int>>();

        static Harmony harmony;

        [STAThread]
        public static void Main(string[] args)
        {
            Install();
            Assembly.LoadFrom(args[0]).EntryPoint.Invoke(null, new object[] { args.Skip(1).ToArray() });
        }

        public static void Install()
        {
            if (harmony == null)
            {
                harmony = new Harmony("CamGuardStubs.AxContainer");
                harmony.PatchAll(typeof(AxContainer).Assembly);
            }
        }

        // These members of Mono's AxHost throw; each gets the body of the Control member it overrides.
        [HarmonyPatch]
        static class AsPlainControl
        {
            static IEnumerable<MethodBase> TargetMethods()
            {
                return new[] { "SetVisibleCore", "CreateHandle", "OnHandleCreated", "OnLostFocus", "PreProcessMessage", "IsInputChar", "ProcessMnemonic" }
                    .Select(name => AccessTools.Method(typeof(AxHost), name));
            }

            static IEnumerable<CodeInstruction> Transpiler(IEnumerable<CodeInstruction> instructions, MethodBase original)
            {
                ParameterInfo[] parameters = original.GetParameters();
                yield return new CodeInstruction(OpCodes.Ldarg_0);
                for (int i = 1; i <= parameters.Length; i++)
                    yield return new CodeInstruction(OpCodes.Ldarg, i);
                yield return new CodeInstruction(OpCodes.Call, AccessTools.Method(typeof(Control), original.Name, parameters.Select(p => p.ParameterType).ToArray()));
                yield return new CodeInstruction(OpCodes.Ret);
            }
        }

        [HarmonyPatch(typeof(AxHost))]
        static class AxHostPatches
        {
            [HarmonyPostfix, HarmonyPatch("EndInit")]
            static void EndInit(AxHost __instance, ref object ___instance, Guid ___clsid)
            {
                ___instance = Registered[___clsid]();
                AccessTools.Method(typeof(AxHost), "AttachInterfaces").Invoke(__instance, null);
                AccessTools.Method(typeof(AxHost), "CreateSink").Invoke(__instance, null);
            }

            [HarmonyPrefix, HarmonyPatch("Dispose", typeof(bool))]
            static void Dispose(ref object ___instance)
            {
                ___instance = null;
            }
        }

        [HarmonyPatch(typeof(AxHost.ConnectionPointCookie))]
        static class ConnectionPointCookiePatches
        {
            [HarmonyPrefix, HarmonyPatch(MethodType.Constructor, typeof(object), typeof(object), typeof(Type))]
            static bool Advise(AxHost.ConnectionPointCookie __instance, object source, object sink, Type eventInterface)
            {
                GC.SuppressFinalize(__instance);
                Guid iid = eventInterface.GUID;
                IConnectionPoint point;
                int cookie;
                ((IConnectionPointContainer)source).FindConnectionPoint(ref iid, out point);
                point.Advise(sink, out cookie);
                Connections.Add(__instance, Tuple.Create(point, cookie));
                return false;
            }

            [HarmonyPrefix, HarmonyPatch("Disconnect")]
            static bool Disconnect(AxHost.ConnectionPointCookie __instance)
            {
                Tuple<IConnectionPoint, int> connection;
                if (Connections.TryGetValue(__instance, out connection))
                {
                    connection.Item1.Unadvise(connection.Item2);
                    Connections.Remove(__instance);
                }
                return false;
            }
        }
    }
}
