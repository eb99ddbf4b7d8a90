// Stand-in for System.Web.Mobile, which Mono ships without its types: the two mobile types that
// the code derives from, each a plain control of System.Web.UI, so that those classes load here.
namespace System.Web.UI.MobileControls
{
	public class MobilePage : System.Web.UI.Page
	{
	}

	public class Panel : System.Web.UI.Control
	{
	}
}
