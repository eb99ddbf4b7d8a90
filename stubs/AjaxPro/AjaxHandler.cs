// Stand-in for the server half of the AjaxPro library, which no registry here serves: the HTTP
// handler that browser script posts to at ajaxpro/Namespace.Type,Assembly.ashx. It calls the
// [AjaxMethod] method that the header X-AjaxPro-Method names, on a new instance of that type, with
// the arguments by name from the JSON body, and answers with the result as JSON.
using System;
using System.Collections.Generic;
using System.IO;
using System.Reflection;
using System.Web;
using System.Web.Script.Serialization;

namespace AjaxPro
{
	public class AjaxHandler : IHttpHandler
	{
		public bool IsReusable {
			get { return true; }
		}

		public void ProcessRequest(HttpContext context)
		{
			var json = new JavaScriptSerializer();
			context.Response.ContentType = "application/json";
			string typeName = Path.GetFileNameWithoutExtension(context.Request.FilePath);
			string methodName = context.Request.Headers["X-AjaxPro-Method"];
			Type type = Type.GetType(typeName, false);
			MethodInfo method = type == null || methodName == null ? null : type.GetMethod(methodName, BindingFlags.Public | BindingFlags.Instance);
			if (method == null || !method.IsDefined(typeof(AjaxMethodAttribute), true)) {
				Refuse(context, json, 400, "no [AjaxMethod] " + methodName + " in " + typeName);
				return;
			}
			string body = new StreamReader(context.Request.InputStream, context.Request.ContentEncoding).ReadToEnd();
			var given = body.Trim() == "" ? new Dictionary<string, object>() : json.Deserialize<Dictionary<string, object>>(body);
			ParameterInfo[] parameters = method.GetParameters();
			var args = new object[parameters.Length];
			for (int i = 0; i < parameters.Length; i++) {
				object value;
				if (!given.TryGetValue(parameters[i].Name, out value)) {
					Refuse(context, json, 400, "no argument " + parameters[i].Name);
					return;
				}
				args[i] = json.ConvertToType(value, parameters[i].ParameterType);
			}
			object result;
			try {
				result = method.Invoke(Activator.CreateInstance(type), args);
			} catch (TargetInvocationException e) {
				Refuse(context, json, 500, e.InnerException.Message);
				return;
			}
			context.Response.Write(json.Serialize(result));
		}

		static void Refuse(HttpContext context, JavaScriptSerializer json, int status, string message)
		{
			context.Response.StatusCode = status;
			context.Response.Write(json.Serialize(new Dictionary<string, string> { { "error", message } }));
		}
	}
}
