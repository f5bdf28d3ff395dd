// Part of the VeCAD stand-in: the VeCAD flat API calls the program makes (a VB module, so the
// program calls them unqualified). A procedure of the program registered by name is called when
// the drawing opens a DXF (code page for its text) or meets a font it cannot draw; the procedure
// gives its answer through CadSetReturnInt / CadSetReturnStr.
namespace VECAD_OCXLib;

using System;
using System.Linq;
using System.Reflection;
using System.Runtime.CompilerServices;

[Microsoft.VisualBasic.CompilerServices.StandardModule]
public static class CadApi {
	private static MethodInfo codepageProcedure, fontProcedure;
	private static int returnInt;
	private static string returnStr;

	[MethodImpl(MethodImplOptions.NoInlining)]
	public static void CadOnEventSelCodepage(string procName) {
		codepageProcedure = Find(Assembly.GetCallingAssembly(), procName);
	}

	[MethodImpl(MethodImplOptions.NoInlining)]
	public static void CadOnEventFontReplace(string procName) {
		fontProcedure = Find(Assembly.GetCallingAssembly(), procName);
	}

	public static void CadSetReturnInt(int value) {
		returnInt = value;
	}

	public static void CadSetReturnStr(string value) {
		returnStr = value;
	}

	/// <summary>A Shared or module Sub without parameters of that name (VB names ignore case); null when none.</summary>
	private static MethodInfo Find(Assembly assembly, string name) {
		if (string.IsNullOrEmpty(name)) return null;
		Type[] types;
		try { types = assembly.GetTypes(); } catch (ReflectionTypeLoadException e) { types = e.Types.Where(t => t != null).ToArray(); }
		return types.SelectMany(t => t.GetMethods(BindingFlags.Static | BindingFlags.Public | BindingFlags.NonPublic | BindingFlags.DeclaredOnly))
			.FirstOrDefault(m => string.Equals(m.Name, name, StringComparison.OrdinalIgnoreCase) && m.GetParameters().Length == 0);
	}

	/// <summary>The code page the registered procedure answers; null when none is registered.</summary>
	internal static int? AskCodepage() {
		if (codepageProcedure == null) return null;
		returnInt = 0;
		Call(codepageProcedure);
		return returnInt;
	}

	/// <summary>The font the registered procedure answers for a font that cannot be drawn; null when none.</summary>
	internal static string AskFont() {
		if (fontProcedure == null) return null;
		returnStr = null;
		Call(fontProcedure);
		return returnStr;
	}

	private static void Call(MethodInfo procedure) {
		try { procedure.Invoke(null, null); } catch (TargetInvocationException e) { throw e.InnerException; }
	}
}
