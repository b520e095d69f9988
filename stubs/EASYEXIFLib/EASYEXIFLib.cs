// Stand-in for the EASYEXIFLib ActiveX control's interop types (Interop.EASYEXIFLib), which are
// not to be had here: only the members that AxExifCtl and Frm_検索 call. LoadHeader hands on to
// the MetadataExtractor package; RotateExifFile turns the picture with System.Drawing.
using System.Collections.Generic;
using System.Drawing;
using System.IO;
using System.Linq;
using MetadataExtractor;
using MetadataExtractor.Formats.Exif;

namespace EASYEXIFLib {

    public interface IExifCtl {
        Exif LoadHeader(string filename);
        void RotateExifFile(string filename, int angle);
    }

    public class ExifCtlClass : IExifCtl {

        // Nothing when the file holds no Exif data or is no picture that can be read.
        public Exif LoadHeader(string filename) {
            IReadOnlyList<MetadataExtractor.Directory> directories;
            try {
                directories = ImageMetadataReader.ReadMetadata(filename);
            }
            catch (ImageProcessingException) {
                return null;
            }
            if (!directories.OfType<ExifDirectoryBase>().Any()) {
                return null;
            }
            var sub = directories.OfType<ExifSubIfdDirectory>().FirstOrDefault();
            return new Exif(sub == null ? null : new Ifd(sub.Tags.Select(t => new Tag(t.Type, sub.GetString(t.Type) ?? t.Description)).ToList()));
        }

        // The angle is turned clockwise in steps of 90 degrees and the picture saved in its format.
        public void RotateExifFile(string filename, int angle) {
            using (var image = Image.FromStream(new MemoryStream(File.ReadAllBytes(filename)))) {
                var format = image.RawFormat;
                image.RotateFlip((RotateFlipType)(((angle / 90) % 4 + 4) % 4));
                image.Save(filename, format);
            }
        }
    }

    public class Exif {
        public Exif(Ifd ifdSub) { IFDSub = ifdSub; }
        public Ifd IFDSub { get; }
    }

    public class Ifd {
        public Ifd(IEnumerable<Tag> tags) { Tags = tags; }
        public IEnumerable<Tag> Tags { get; }
    }

    public class Tag {
        public Tag(int id, string valueString) { ID = id; ValueString = valueString; }
        public int ID { get; }
        public string ValueString { get; }
    }
}
