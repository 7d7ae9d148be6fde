/*
 * Defines resolution codes and transition effect names as constants, plus SlideManager, which
 * builds ShuttleShooterInfo entries of the kind RemoteMonitorConsole.onlineMonitor accepts.
 * makeListOfShooters walks the shooters in order and loads each photo by ISSF_ID through
 * ImageBitmapRetriever. It keeps only shooters whose photo passes the check, so the result keeps
 * input order but may be shorter.
 */
#region Using Directives
using System.Collections.Generic;
using System.Drawing;
using System.Security.Cryptography;
using System.Drawing.Imaging;
using MHTMLHelpers;
using MultiPullObjectModelSpotLight.model;


#endregion


namespace MultiPullObjectModelSpotLight.helpers
{
    /// <summary>
    /// resUnknow (-1) lies outside the 0 to 2 range of the named sizes.
    /// </summary>
    public static class SlideManagerKonwResolution
    {
        /// <summary>
        /// normale
        /// </summary>
        public const int res1024x768 = 0;
        public const int res256x128 = 1;
        public const int res288x144 = 2;
        public const int resUnknow = -1;
    }

    /// <summary>
    /// Each value is the same text as its constant's name.
    /// </summary>
    public static class SlideManagerTransitionEffetct
    {
        public const string scrollLeft = "scrollLeft";
        public const string scrollDown = "scrollDown";
        public const string scrollRight = "scrollRight";
        public const string scrollUp = "scrollUp";
        public const string blindX = "blindX";
        public const string blindY = "blindY";
        public const string blindZ = "blindZ";
        public const string cover = "cover";
        public const string curtainX = "curtainX";
        public const string curtainY = "curtainY";
        public const string fade = "fade";
        public const string fadeZoom = "fadeZoom";
        public const string growX = "growX";
        public const string growY = "growY";
        public const string none = "none";
        public const string scrollHorz = "scrollHorz";
        public const string scrollVert = "scrollVert";
        public const string shuffle = "shuffle";
        public const string slideX = "slideX";
        public const string slideY = "slideY";
        public const string toss = "toss";
        public const string turnUp = "turnUp";
        public const string turnDown = "turnDown";
        public const string turnLeft = "turnLeft";
        public const string turnRight = "turnRight";
        public const string uncover = "uncover";
        public const string ipe = "ipe";
        public const string zoom = "zoom";
    }

    /// <summary>
    /// Prepares shooter slides for the monitors.
    /// </summary>
    public class SlideManager
    {
        /// <summary>
        /// One slide for each shooter whose ISSF photo is found (not the ISSF "no image" picture),
        /// named after the ISSF id and the profile code; shooters without one are left out.
        /// </summary>
        public List<ShuttleShooterInfo> makeListOfShooters(List<shooter> shooters)
        {
            var list = new List<ShuttleShooterInfo>();
            // An empty list gives an empty result; a null list throws NullReferenceException when
            // the loop starts.
            foreach (shooter s in shooters)
            {
                Bitmap photo = ImageBitmapRetriever.LoadPicture(s.ISSF_ID);
                // The loaded bitmap serves only this check; it is not stored in the result.
                if (photo == null || ImageBitmapRetriever.CompareBitmaps(photo)) continue;
                // For example, ISSF_ID "A12" and INFO_FED "XYZ" give the name "A12_XYZ".
                list.Add(new ShuttleShooterInfo { issf_id = s.ISSF_ID, name = s.ISSF_ID + "_" + s.INFO_FED });
            }
            return list;
        }
    }
}
