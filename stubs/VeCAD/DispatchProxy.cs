// Part of the VeCAD stand-in: the _DVecad that GetOcx hands out. Every call is dispatched by
// member name to the stand-in's Drawing, the way the control's IDispatch takes calls; a member
// the drawing lacks throws NotSupportedException naming it.
namespace VecadStub;

using System;
using System.Linq;
using System.Reflection;
using System.Runtime.Remoting.Messaging;
using System.Runtime.Remoting.Proxies;
using VECAD_OCXLib;

internal sealed class DispatchProxy : RealProxy {
	private readonly object target;

	internal VecadHost Host { get; }

	internal DispatchProxy(VecadHost host, object target) : base(typeof(_DVecad)) {
		Host = host;
		this.target = target;
	}

	public override IMessage Invoke(IMessage msg) {
		var call = (IMethodCallMessage)msg;
		object[] args = call.Args;
		MethodInfo method = target.GetType().GetMethods(BindingFlags.Public | BindingFlags.Instance)
			.FirstOrDefault(m => m.Name == call.MethodName && m.GetParameters().Length == args.Length);
		if (method == null)
			return new ReturnMessage(new NotSupportedException("The VeCAD stand-in does not support " + call.MethodName), call);
		try {
			object result = method.Invoke(target, args);
			Type returnType = ((MethodInfo)call.MethodBase).ReturnType;
			if (returnType == typeof(void)) result = null;
			else if (result != null && !returnType.IsInstanceOfType(result)) result = Convert.ChangeType(result, returnType);
			return new ReturnMessage(result, args, args.Length, call.LogicalCallContext, call);
		} catch (TargetInvocationException e) {
			return new ReturnMessage(e.InnerException, call);
		}
	}
}
