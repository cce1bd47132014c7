using Microsoft.Office.Core;

namespace CustomComments
{
    /// <summary>
    /// The ribbon callbacks of the custom comments menu, implemented by Comments and by the add-in
    /// that hands them on to it.
    /// </summary>
    public interface IComments
    {
        void OnRibbonLoaded(IRibbonUI ribbon);
        bool RootMenuGetVisible(IRibbonControl control);
        string RootMenuGetContent(IRibbonControl control);
        string RootMenuGetLabel(IRibbonControl control);
        string RootMenuGetCommentText(IRibbonControl control);
        void EditComments(IRibbonControl control);
    }
}
