// Stand-in for the AjaxPro library, which no registry here serves: the one member that the
// site's code uses, the attribute that marks a page method as callable from the browser.
using System;

namespace AjaxPro
{
	[AttributeUsage(AttributeTargets.Method)]
	public class AjaxMethodAttribute : Attribute
	{
	}
}
