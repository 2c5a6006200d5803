/*
 * Holds two helpers for native and ActiveX code. A designer component reports the running CLR
 * version to a native helper library while it is being constructed. It tries the 64-bit DLL first
 * and then the 32-bit one. A COM-visible class implements IOCXHelper by turning an IUnknown
 * pointer back into a managed Image, which it either draws stretched onto a caller's HDC or
 * measures.
 */
using System;
using System.ComponentModel;
using System.Drawing;
using System.Runtime.InteropServices;

namespace Alnonix.OCXHelper
{
    #region Component interface

    [Description("Provides helper functions for ActiveX controls by Example Controls, Inc.")]
    [ToolboxItem(true)]
    [ToolboxBitmap(typeof(SftHelperComponent), "SftHelperComponent.bmp")]
    public class SftHelperComponent : System.ComponentModel.Component
    {
        #region global variables

        /// <summary>
        /// Required designer variable.
        /// </summary>
        private System.ComponentModel.Container components = null;

        #endregion // global variables


        #region Native Methods

        [DllImport("Alnonix.NETHelper.dll", EntryPoint = "SetNETVersion")]
        public extern static void SetNETVersion([MarshalAs(UnmanagedType.LPWStr)] string version);

        [DllImport("Alnonix.NETHelper_x64.dll", EntryPoint = "SetNETVersion")]
        public extern static void SetNETVersion_x64([MarshalAs(UnmanagedType.LPWStr)] string version);

        #endregion Native Methods

        #region constructors

        public SftHelperComponent(System.ComponentModel.IContainer container)
        {
            // Registers with the container first so the container's disposal also disposes this
            // component.
            container.Add(this);
            InitializeComponent();
        }

        public SftHelperComponent()
        {
            InitializeComponent();
        }

        #endregion // constructors


        #region Component Designor generated code

        /// <summary>
        /// Required method for Designer support - do not modify
        /// the contents of this method with the code editor.
        /// </summary>
        private void InitializeComponent()
        {
            components = new System.ComponentModel.Container();
            SaveNETVersion();
        }

        private void SaveNETVersion() 
        {
            bool bSaved = false;

            if (!bSaved) 
            {
                // If the x64 library cannot be loaded or called, for example in a 32-bit process,
                // the exception is swallowed and bSaved stays false.
                try 
                {
                    SetNETVersion_x64(Environment.Version.ToString());
                    bSaved = true;
                } 
                catch (Exception) 
                {
                }
            }

            // Runs only when the x64 call threw; if this call also fails, the version goes
            // unrecorded without any error.
            if (!bSaved) 
            {
                try 
                {
                    SetNETVersion(Environment.Version.ToString());
                    bSaved = true;
                } 
                catch (Exception) 
                {
                }
            }
        }

        #endregion // Component Designor generated code




    }

    #endregion // Component interface

    [Guid("A3F0A390-CB85-4dea-B22C-2A2B7E52B1D1")]
    [ComVisible(true)]
    [ClassInterface(ClassInterfaceType.None)]
    public class OCXHelper : IOCXHelper
    {
        #region IOCXHelper Members

		public void Draw(IntPtr hDC, IntPtr imgIUnknown, int x, int y, int w, int h)
        {
            Image oImage;
            Graphics oGr;

            // Throws InvalidCastException when the pointer does not wrap a managed Image.
            oImage = (Image)Marshal.GetObjectForIUnknown(imgIUnknown);

            // The Graphics wraps the caller's HDC; disposing it below does not release that HDC.
            oGr = Graphics.FromHdc(hDC);
            // Scales the image to fill the w-by-h rectangle at x,y, whatever its own size.
            oGr.DrawImage(oImage, x, y, w, h);
            oGr.Dispose();
        }
 
		public void GetSize(IntPtr imgIUnknown, out int w, out int h) 
        {
            Image oImage;

            oImage = (Image)Marshal.GetObjectForIUnknown(imgIUnknown);
            // Reports the image's pixel dimensions.
            w = oImage.Width;
            h = oImage.Height;
        }

        #endregion

    }
}
