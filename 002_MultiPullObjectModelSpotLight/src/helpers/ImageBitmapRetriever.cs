/*
 * Fetches a picture for an id from a remote web service and redraws images into fixed-size
 * canvases for PictureBox display. LoadPicture downloads the whole response into memory, builds a
 * Bitmap from it, and returns null on any failure. The three resize methods follow one pipeline:
 * clear a white canvas, draw with high-quality settings, encode the canvas through the second
 * installed encoder at quality 100 into a MemoryStream, and load a new Image from that stream.
 * CompareBitmaps checks an image against the embedded resource image pixel by pixel.
 */
using System;
using System.Net;
using System.Drawing;
using System.Drawing.Drawing2D;
using System.Drawing.Imaging;
using System.Windows.Forms;
using System.IO;
using System.Drawing.Text;

namespace MultiPullObjectModelSpotLight.helpers
{
    public static class ImageBitmapRetriever
    {
        //Funzione per il recupero dell'immagine dal server WEB dell'ISSF
        public static Bitmap LoadPicture(string issf_id)
        {
            string url = "http://result.issf-sports.info/get_image.php?issfid=";

            HttpWebRequest req;
            HttpWebResponse res = null;

            Stream sr=null;
            Bitmap bmp=null;

            try
            {
                req = (HttpWebRequest)WebRequest.Create(url + issf_id);
                req.AllowWriteStreamBuffering = true;

                res = (HttpWebResponse)req.GetResponse();

                // The response stream is copied into memory before the Bitmap is built, so it can be closed in finally.
                if ((sr = res.GetResponseStream()) != null)
                {
                    MemoryStream ms = new MemoryStream();
                    sr.CopyTo(ms);
                    // CopyTo leaves the position at the end of the stream, and Bitmap reads from
                    // the current position, so it is rewound first.
                    ms.Position = 0;
                    bmp = new Bitmap(ms);
                }

            }
            catch { }
            finally
            {
                if (sr!=null) sr.Close();
                if (res!=null) res.Close();
            }
            return bmp;
        }

        //ZOOM senza ratio
        public static Image ResizeImageNoRatio(Image image, Size size, bool centerImage)
        {
            if(image==null)
            {
                return null;
            }

            int canvasWidth = size.Width;
            int canvasHeight = size.Height;
            Image thumbnail = new Bitmap(canvasWidth, canvasHeight);
            Graphics graphic = Graphics.FromImage(thumbnail);
            graphic.InterpolationMode = System.Drawing.Drawing2D.InterpolationMode.HighQualityBicubic;
            graphic.SmoothingMode = System.Drawing.Drawing2D.SmoothingMode.HighQuality;
            graphic.PixelOffsetMode = System.Drawing.Drawing2D.PixelOffsetMode.HighQuality;
            graphic.CompositingQuality = System.Drawing.Drawing2D.CompositingQuality.HighQuality;

            graphic.Clear(Color.White); // white padding
            graphic.DrawImage(image, 0, 0, canvasWidth, canvasHeight);

            // info[1] takes whichever encoder GetImageEncoders lists second, so the saved format
            // follows that order. The same choice is made in all three resize methods.
            ImageCodecInfo[] info = ImageCodecInfo.GetImageEncoders();
            EncoderParameters encoderParameters = new EncoderParameters(1);
            encoderParameters.Param[0] = new EncoderParameter(Encoder.Quality, 100L);

            Stream mem = new MemoryStream();
            thumbnail.Save(mem, info[1], encoderParameters);
            // The caller gets a new Image decoded from the encoded bytes, not the thumbnail bitmap
            // itself.
            return Image.FromStream(mem);
        }

        /// <summary>
        /// Same stretching as the Size overload, but the size comes from the PictureBox, and the
        /// result is also assigned to canvas.Image. The two Image.FromStream calls give the
        /// PictureBox and the caller separate Image objects built from the same bytes.
        /// </summary>
        public static Image ResizeImageNoRatio(Image image, PictureBox canvas, bool centerImage)
        {
            if( (image == null) || (canvas==null))
            {
                return null;
            }

            int canvasWidth = canvas.Size.Width;
            int canvasHeight = canvas.Size.Height;

            Image thumbnail = new Bitmap(canvasWidth, canvasHeight);
            Graphics graphic = Graphics.FromImage(thumbnail);
            graphic.InterpolationMode = System.Drawing.Drawing2D.InterpolationMode.HighQualityBicubic;
            graphic.SmoothingMode = System.Drawing.Drawing2D.SmoothingMode.HighQuality;
            graphic.PixelOffsetMode = System.Drawing.Drawing2D.PixelOffsetMode.HighQuality;
            graphic.CompositingQuality = System.Drawing.Drawing2D.CompositingQuality.HighQuality;

            graphic.Clear(Color.White); // white padding
            graphic.DrawImage(image, 0, 0, canvasWidth, canvasHeight);

            ImageCodecInfo[] info = ImageCodecInfo.GetImageEncoders();
            EncoderParameters encoderParameters = new EncoderParameters(1);
            encoderParameters.Param[0] = new EncoderParameter(Encoder.Quality, 100L);

            Stream mem = new MemoryStream();
            thumbnail.Save(mem, info[1], encoderParameters);
            canvas.Image = Image.FromStream(mem);
            return Image.FromStream(mem);
        }

        /// <summary>
        /// Scales by the smaller of the two axis ratios so the whole image fits and keeps its
        /// proportions; the rest of the canvas stays white.
        /// </summary>
        public static Image ResizeImage(Image image, PictureBox canvas, bool centerImage)
        {
            if ((image == null) || (canvas == null))
            {
                return null;
            }

            int canvasWidth = canvas.Size.Width;
            int canvasHeight = canvas.Size.Height;

            int originalWidth = image.Size.Width;
            int originalHeight = image.Size.Height;
            Image thumbnail = new Bitmap(canvasWidth, canvasHeight);
            Graphics graphic = Graphics.FromImage(thumbnail);
            graphic.InterpolationMode = System.Drawing.Drawing2D.InterpolationMode.HighQualityBicubic;
            graphic.SmoothingMode = System.Drawing.Drawing2D.SmoothingMode.HighQuality;
            graphic.PixelOffsetMode = System.Drawing.Drawing2D.PixelOffsetMode.HighQuality;
            graphic.CompositingQuality = System.Drawing.Drawing2D.CompositingQuality.HighQuality;
            double xRatio = (double)canvasWidth / originalWidth;
            double yRatio = (double)canvasHeight / originalHeight;
            // Example: a 200x100 canvas and a 400x400 image give xRatio 0.5 and yRatio 0.25, so
            // ratio is 0.25 and the drawn size is 100x100.
            double ratio = xRatio < yRatio ? xRatio : yRatio;
            int newHeight = Convert.ToInt32(originalHeight * ratio);
            int newWidth = Convert.ToInt32(originalWidth * ratio);
            // With that example, posX is (200 - 100) / 2 = 50 and posY is (100 - 100) / 2 = 0, so
            // the image is centered horizontally.
            int posX = Convert.ToInt32((canvasWidth - (image.Width * ratio)) / 2);
            int posY = Convert.ToInt32((canvasHeight - (image.Height * ratio)) / 2);

            //if we are going to center the image
            if (!centerImage)
            {
                posX = 0;
                posY = 0;
            }

            graphic.Clear(Color.White); // white padding
            graphic.DrawImage(image, posX, posY, newWidth, newHeight);

            ImageCodecInfo[] info = ImageCodecInfo.GetImageEncoders();
            EncoderParameters encoderParameters = new EncoderParameters(1);
            encoderParameters.Param[0] = new EncoderParameter(Encoder.Quality, 100L);

            Stream mem = new MemoryStream();
            thumbnail.Save(mem, info[1], encoderParameters);
            canvas.Image = Image.FromStream(mem);
            return Image.FromStream(mem);
        }

        /// <summary>
        /// The checks run from cheapest to costliest: reference equality, null, size and pixel
        /// format, then GetPixel over every pixel, returning false at the first difference. Sizes
        /// are confirmed equal before the loop, so it never reads outside right_bmp.
        /// </summary>
        public static bool CompareBitmaps(Image left) //confronta un immagine dall'utente col bitmap locale di nessun'immagine
        {
            var right = Resource1.get_image;

            // Return true if both refer to the same image
            if (object.Equals(left, right)) return true;

            // Return false if either one is null but not the other
            if ((left == null) || (right == null)) return false;

            // Return false if image dimensions differ
            if (!left.Size.Equals(right.Size) || !left.PixelFormat.Equals(right.PixelFormat)) return false;

            // Compare the bitmaps pixel-by-pixel
            var left_bmp = left as Bitmap;
            var right_bmp = right as Bitmap;
            if ((left_bmp == null) || (right_bmp == null)) return true; // not normally reached
            for (var x = 0; x < left.Width; ++x)
                for (var y = 0; y < left.Height; ++y)
                    if (!left_bmp.GetPixel(x, y).Equals(right_bmp.GetPixel(x, y)))
                        return false;
            return true;
        }
    }
}
