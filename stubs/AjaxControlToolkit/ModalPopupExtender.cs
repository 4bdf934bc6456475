// Stand-in for AjaxControlToolkit.ModalPopupExtender (AjaxControlToolkit library, not served by any
// registry). The 003 pages only declare it in markup with the properties below; no code-behind calls
// it. It keeps those properties and, declared without content, renders nothing (the pages keep the
// popup panel hidden).
using System.Web.UI;

namespace AjaxControlToolkit
{
    public class ModalPopupExtender : Control
    {
        public string TargetControlID { get; set; }
        public string PopupControlID { get; set; }
        public string BackgroundCssClass { get; set; }
    }
}
