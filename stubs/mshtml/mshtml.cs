// Stand-in for the mshtml interop types, which no package registry serves: only the members
// that this program calls. The viewer control's stand-in (stubs/Viewer) implements them.
namespace mshtml
{
    public interface IHTMLElement
    {
        object getAttribute(string strAttributeName, int lFlags = 0);
        string id { get; }
    }

    public interface DispHTMLDocument
    {
        IHTMLElement getElementById(string v);
    }
}
