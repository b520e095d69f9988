/*
 * Builds small pictures in the temp folder, splicing a hand-built Exif segment into a JPEG when a
 * date is given. The tests then drive an AxExifCtl, hosted in a shown form, through WithControl.
 * They check that LoadHeader returns the DateTimeOriginal string, and null for GIF and BMP files.
 * They also check that RotateExifFile swaps width and height while keeping the JPEG format.
 */
using System;
using System.ComponentModel;
using System.Drawing;
using System.Drawing.Imaging;
using System.IO;
using System.Linq;
using System.Text;
using System.Windows.Forms;
using AxEASYEXIFLib;
using Xunit;

public class AxExifCtlTests {

    // The control in a form, as Frm_検索 holds it.
    static T WithControl<T>(Func<AxExifCtl, T> use) {
        using (var form = new Form()) {
            var ctl = new AxExifCtl();
            ((ISupportInitialize)ctl).BeginInit();
            form.Controls.Add(ctl);
            ((ISupportInitialize)ctl).EndInit();
            form.Show();
            // use runs before the form is disposed, so the control is still alive during the call.
            return use(ctl);
        }
    }

    static string Picture(int width, int height, ImageFormat format, string dateTimeOriginal = null) {
        var path = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") + "." + format.ToString().ToLowerInvariant());
        using (var bmp = new Bitmap(width, height))
        using (var ms = new MemoryStream()) {
            bmp.Save(ms, format);
            var data = ms.ToArray();
            // Take(2) keeps the JPEG start marker, so the APP1 segment sits right after it.
            if (dateTimeOriginal != null) data = data.Take(2).Concat(ExifSegment(dateTimeOriginal)).Concat(data.Skip(2)).ToArray();
            File.WriteAllBytes(path, data);
        }
        return path;
    }

    // An APP1 segment whose Exif sub-IFD holds DateTimeOriginal (36867).
    static byte[] ExifSegment(string date) {
        var tiff = new MemoryStream();
        var w = new BinaryWriter(tiff);
        var value = Encoding.ASCII.GetBytes(date + "\0");
        // The little-endian TIFF header puts the first IFD at offset 8.
        w.Write(Encoding.ASCII.GetBytes("II")); w.Write((ushort)42); w.Write(8u);
        // IFD0 takes 2+12+4 bytes, so the Exif pointer (type LONG) leads to 8+18=26.
        w.Write((ushort)1); w.Write((ushort)0x8769); w.Write((ushort)4); w.Write(1u); w.Write(26u); w.Write(0u);
        // The sub-IFD also takes 18 bytes, so the ASCII value, counted with its NUL, starts at 44.
        w.Write((ushort)1); w.Write((ushort)36867); w.Write((ushort)2); w.Write((uint)value.Length); w.Write(44u); w.Write(0u);
        w.Write(value);
        // The length field counts its own 2 bytes plus "Exif\0\0"; for a 19-character date,
        // 64+8=72.
        var length = tiff.Length + 8;
        return new byte[] { 0xFF, 0xE1, (byte)(length >> 8), (byte)length }.Concat(Encoding.ASCII.GetBytes("Exif\0\0")).Concat(tiff.ToArray()).ToArray();
    }

    [Fact]
    public void LoadHeader_gives_the_sub_IFD_tags_and_null_without_Exif() {
        var jpeg = Picture(40, 30, ImageFormat.Jpeg, "2005:03:14 10:20:30");
        var gif = Picture(40, 30, ImageFormat.Gif);
        var bmp = Picture(40, 30, ImageFormat.Bmp);
        WithControl(ctl => {
            var tag = ctl.LoadHeader(jpeg).IFDSub.Tags.Single(t => t.ID == 36867);
            Assert.Equal("2005:03:14 10:20:30", tag.ValueString);
            Assert.Null(ctl.LoadHeader(gif));
            Assert.Null(ctl.LoadHeader(bmp));
            return 0;
        });
    }

    [Fact]
    public void RotateExifFile_turns_the_picture_and_keeps_its_format() {
        var jpeg = Picture(40, 30, ImageFormat.Jpeg);
        WithControl(ctl => { ctl.RotateExifFile(jpeg, 90); return 0; });
        using (var image = Image.FromFile(jpeg)) {
            // A 90-degree turn makes 40×30 into 30×40.
            Assert.Equal(new Size(30, 40), image.Size);
            Assert.Equal(ImageFormat.Jpeg, image.RawFormat);
        }
    }
}
