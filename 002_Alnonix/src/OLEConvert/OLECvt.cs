#region using

using System;
using System.Security.Permissions;
using System.Windows.Forms;
using System.Runtime.InteropServices;
using System.Drawing;

using stdole;
#endregion

namespace Alnonix.OLEConvert
{
	/// <summary>
	/// Helpers for conversion between Image ans IPictureDisp, and Font and IFontDisp structures.
	/// </summary>

	//The ClassInterface tells COM that this class object has no interface and can only be
	//used in late-binding scenarios (unless you also define additional interfaces)
	[ClassInterface(ClassInterfaceType.None)]
	public class OLECvt : AxHost
	{

		#region C'Tor/D'Tor

		//We make the constructor private because if this class were simply newed up
		//it would not hook up the underlying OLE control
		private OLECvt() : base("") {}

		#endregion

		#region ToIPicture(), ToIPictureDisp()

        /// <summary>
        /// Returns a IPictureDisp which represents the specified Image.
        /// </summary>
        /// <param name="img">The image to convert.</param>
        /// <returns>A IPictureDisp.</returns>
		public static stdole.StdPicture ToIPicture(Image img) 
		{
			// GetIPictureDispFromPicture is a protected AxHost helper, which is why this class
			// derives from AxHost. The as cast gives null rather than an exception if the result
			// is not a StdPicture.
			return (GetIPictureDispFromPicture(img) 
				as stdole.StdPicture);
		}
		
        /// <summary>
        /// Returns a IPictureDisp which represents the specified Image.
        /// </summary>
        /// <param name="img">The image to convert.</param>
        /// <returns>A IPictureDisp.</returns>
		public static stdole.IPictureDisp ToIPictureDisp(Image img) 
		{
			// A null from ToIPicture is passed on as null.
			return (ToIPicture(img) as stdole.IPictureDisp);
		}

		#endregion

		#region ToImage(IPictureDisp pic), ToImage(IPicture pic)

		/// <summary>
		/// Converts a IPictureDisp to an image.
		/// </summary>
		/// <param name="pic"></param>
		/// <remarks>
		/// If any problem occurs while trying to convert the picture, <c>null</c> will be returned.
		/// </remarks>
		/// <returns>A new image representing the IPictureDisp.</returns>
		public static Image ToImage(stdole.IPictureDisp pic) 
		{
            // Any failure of the AxHost conversion is swallowed so that the raw handle path below
            // can be tried.
            try
            {
				return GetPictureFromIPictureDisp(pic);
            }
            catch (Exception)
            {
            }

			// OLE picture type 1 is a bitmap and type 3 an icon; every other type, such as a
			// metafile, gives null.
			if (pic.Type == 1)
			{
                return Image.FromHbitmap((IntPtr)pic.Handle, (IntPtr)pic.hPal);
			}
			else if (pic.Type == 3)
			{
                return Bitmap.FromHicon((IntPtr)pic.Handle);
			}
			
			return null;
		}
		

        /// <summary>
        /// Converts a IPicture to an image.
        /// </summary>
        /// <param name="pic">The IPicture to convert.</param>
        /// <remarks>
        /// If any problem occurs while trying to convert the picture, <c>null</c> will be returned.
        /// </remarks>
        /// <returns>A new image representing the IPicture.</returns>
        public static Image ToImage(stdole.IPicture pic) 
		{
			// An IPicture that does not also implement IPictureDisp becomes null here.
			return ToImage(pic as stdole.IPictureDisp);
		}

		#endregion

		#region ToIFont(Font f), ToIFontDisp(Font f)

        /// <summary>
        /// Returns a IFontDisp which represents the specified Font.
        /// </summary>
        /// <param name="f">The Font to convert.</param>
        /// <returns>A IFontDisp.</returns>
		public static stdole.StdFont ToIFont(System.Drawing.Font f) 
		{
			return (GetIFontFromFont(f) as stdole.StdFont);
		}

        /// <summary>
        /// Returns a IFontDisp which represents the specified Font.
        /// </summary>
        /// <param name="f">The Font to convert.</param>
        /// <returns>A IFontDisp.</returns>
		public static stdole.IFontDisp ToIFontDisp(System.Drawing.Font f) 
		{
			return (ToIFont(f) as stdole.IFontDisp);
		}

		#endregion

		#region ToOleColor(Color clr), ToColor(uint clr)

        /// <summary>
        /// Returns the OLE_COLOR respresentation of the specified Color.
        /// </summary>
        /// <param name="clr">The Color to convert.</param>
		public static uint ToOleColor(Color clr)
		{
			// ToOle returns a signed int and the cast keeps its bits, so system colours, flagged
			// by the high bit, come out at 0x80000000 or above.
			return (uint)ColorTranslator.ToOle(clr);
		}

        /// <summary>
        /// Returns the Color respresentation of the specified OLE_COLOR.
        /// </summary>
        /// <param name="clr">The OLE_COLOR to convert.</param>
        public static Color ToColor(uint clr)
		{
			// The cast back to int is unchecked, so any value from ToOleColor round-trips.
			return ColorTranslator.FromOle((int)clr);
		}

		#endregion

	}


}
