/*
 * xUnit tests for the Alnonix helpers. They check that SftHelperComponent joins a Container and is
 * disposed with it, and that OCXHelper sizes and paints a GDI+ bitmap given only as a raw IUnknown
 * pointer. They also check OLECvt colour conversion both ways and its null result for an unhandled
 * picture type. Each test builds its own objects and shares no state.
 */
using System.Linq;
using System;
using System.ComponentModel;
using System.Drawing;
using System.Runtime.InteropServices;
using Alnonix.OCXHelper;
using Alnonix.OLEConvert;
using Xunit;

public class AlnonixTests
{
    /// <summary>
    /// Hand-built IPictureDisp with plain settable properties, so a test can choose the picture
    /// Type; Render does nothing.
    /// </summary>
    class Picture : stdole.IPictureDisp
    {
        public int Handle { get; set; }
        public int hPal { get; set; }
        public short Type { get; set; }
        public int Width { get; set; }
        public int Height { get; set; }
        public void Render(int hdc, int x, int y, int cx, int cy, int xSrc, int ySrc, int cxSrc, int cySrc, IntPtr prcWBounds) { }
    }

    [Fact]
    public void HelperComponentJoinsItsContainerWithoutTheNativeHelpers()
    {
        var container = new Container();
        var helper = new SftHelperComponent(container);
        var disposed = false;
        helper.Disposed += (s, e) => disposed = true;
        Assert.Contains(helper, container.Components.Cast<IComponent>());
        // Disposing the container must also dispose the helper, which raises Disposed and sets the
        // flag.
        container.Dispose();
        Assert.True(disposed);
        Assert.NotNull(new SftHelperComponent());
    }

    [Fact]
    public void OcxHelperMeasuresAndDrawsAnImageHandedOverAsItsIUnknown()
    {
        using (var image = new Bitmap(20, 10))
        using (var target = new Bitmap(40, 40))
        {
            using (var g = Graphics.FromImage(image)) g.Clear(Color.Red);
            // GetIUnknownForObject adds a COM reference; the Release at the end balances it.
            IntPtr unknown = Marshal.GetIUnknownForObject(image);
            var helper = new OCXHelper();
            int w, h;
            helper.GetSize(unknown, out w, out h);
            Assert.Equal(new[] { 20, 10 }, new[] { w, h });
            using (var g = Graphics.FromImage(target))
            {
                IntPtr hdc = g.GetHdc();
                helper.Draw(hdc, unknown, 0, 0, 40, 40);
                g.ReleaseHdc(hdc);
            }
            // Point (30,30) lies outside the 20x10 source, so it is red only if Draw stretches the
            // image over the whole 40x40 rectangle.
            Assert.Equal(Color.Red.ToArgb(), target.GetPixel(30, 30).ToArgb());
            Marshal.Release(unknown);
        }
    }

    [Fact]
    public void OleColourRoundTrips()
    {
        var colour = Color.FromArgb(0x12, 0x34, 0x56);
        // The OLE colour keeps red in the lowest byte, so R=0x12, G=0x34, B=0x56 packs to
        // 0x563412.
        Assert.Equal(0x563412u, OLECvt.ToOleColor(colour));
        Assert.Equal(colour.ToArgb(), OLECvt.ToColor(0x563412u).ToArgb());
    }

    [Fact]
    public void PictureThatIsNeitherBitmapNorIconGivesNoImage()
    {
        // AxHost's own converter is not there under Mono; the fallback reads the picture type.
        Assert.Null(OLECvt.ToImage(new Picture { Type = 4 }));
    }
}
