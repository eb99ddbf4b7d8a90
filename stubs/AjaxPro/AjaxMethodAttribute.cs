// Stand-in for the AjaxPro library, which no registry here serves: the attribute that marks a page
// method as callable from the browser (AjaxHandler.cs calls it).
using System;

namespace AjaxPro
{
	[AttributeUsage(AttributeTargets.Method)]
	public class AjaxMethodAttribute : Attribute
	{
	}
}
