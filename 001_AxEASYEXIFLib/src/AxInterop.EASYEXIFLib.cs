/*
 * Wraps an EXIF COM component as a Windows Forms AxHost control and forwards file rotation and
 * header loading to the IExifCtl instance held in ocx. Either CreateHandle, which creates the COM
 * class directly, or AttachInterfaces, which casts GetOcx, sets that instance; until one has run,
 * both public methods throw InvalidActiveXStateException.
 */
#pragma warning disable 1591

namespace AxEASYEXIFLib {
    
    
    [System.ComponentModel.DesignTimeVisibleAttribute(true)]
    [System.Windows.Forms.AxHost.ClsidAttribute("{7706139c-0202-0001-8f5a-b8a5d866b9be}")]
    public class AxExifCtl : System.Windows.Forms.AxHost {
        
        /// <summary>
        /// Stays null until CreateHandle or AttachInterfaces assigns it; both public methods check
        /// it before every call.
        /// </summary>
        private EASYEXIFLib.IExifCtl ocx;
        
        public AxExifCtl() : 
                base("7706139c-0202-0001-8f5a-b8a5d866b9be") {
        }
        
        public virtual void RotateExifFile(string filename, int angle) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("RotateExifFile", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.RotateExifFile(filename, angle);
        }
        
        public virtual EASYEXIFLib.Exif LoadHeader(string filename) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("LoadHeader", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            EASYEXIFLib.Exif retVal = this.ocx.LoadHeader(filename);
            return retVal;
        }
        
        // No ActiveX is hosted here: the EASYEXIFLib class is attached as the ocx instead of a window.
        protected override void CreateHandle() {
            this.ocx = new EASYEXIFLib.ExifCtlClass();
        }
        
        protected override void AttachInterfaces() {
            try {
                // Any exception from GetOcx or the cast is swallowed, so ocx keeps its earlier
                // value, possibly null.
                this.ocx = ((EASYEXIFLib.IExifCtl)(this.GetOcx()));
            }
            catch (System.Exception) {
            }
        }
    }
}
#pragma warning restore 1591
