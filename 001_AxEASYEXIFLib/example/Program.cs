// Example of the AxInterop.EASYEXIFLib library: prints the Exif sub-IFD tags that LoadHeader
// finds in a picture, then turns the picture by 90 degrees with RotateExifFile.
// Usage (with a display, since the control lives in a form): mono ExifExample.exe picture.jpg
using System;
using System.Drawing;
using System.Windows.Forms;
using AxEASYEXIFLib;

static class Program {

    [STAThread]
    static int Main(string[] args) {
        if (args.Length != 1) {
            Console.Error.WriteLine("usage: ExifExample.exe <picture file>");
            return 1;
        }
        using (var form = new Form()) {
            var ctl = new AxExifCtl();
            form.Controls.Add(ctl);
            form.Show();
            var exif = ctl.LoadHeader(args[0]);
            if (exif == null || exif.IFDSub == null) {
                Console.WriteLine("no Exif data");
            } else {
                foreach (var tag in exif.IFDSub.Tags) Console.WriteLine(tag.ID + "\t" + tag.ValueString);
            }
            Console.WriteLine("size before: " + SizeOf(args[0]));
            ctl.RotateExifFile(args[0], 90);
            Console.WriteLine("size after:  " + SizeOf(args[0]));
        }
        return 0;
    }

    static Size SizeOf(string file) {
        using (var image = Image.FromFile(file)) return image.Size;
    }
}
