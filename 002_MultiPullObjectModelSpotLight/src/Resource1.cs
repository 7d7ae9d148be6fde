using System.Drawing;

namespace MultiPullObjectModelSpotLight
{
    /// <summary>
    /// Resources of this library. get_image is the picture the ISSF server gives for a shooter
    /// without a photo; the picture itself is missing, so it is a blank placeholder here.
    /// </summary>
    internal static class Resource1
    {
        internal static Image get_image
        {
            get { return new Bitmap(1, 1); }
        }
    }
}
