// Stand-in for the Office core interop types (Microsoft.Office.Core): only the members the project calls.
namespace Microsoft.Office.Core
{
    public enum MsoButtonStyle { }

    public interface IRibbonExtensibility
    {
        string GetCustomUI(string RibbonID);
    }

    public interface IRibbonUI
    {
        void InvalidateControl(string ControlID);
    }

    public interface IRibbonControl
    {
        string Id { get; }
    }
}
