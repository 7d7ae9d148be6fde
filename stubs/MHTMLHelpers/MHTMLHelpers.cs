// Stand-in for the outside library MHTMLHelpers, which no registry serves. The project imports its
// namespace (002 helpers/SlideManager.cs) and calls nothing in it, so it holds no public member.
namespace MHTMLHelpers
{
    internal static class NamespaceHolder
    {
    }
}
