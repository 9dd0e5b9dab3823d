/*
 * Replaces a picture box's image with one decoded from the raw bytes in the action, throwing
 * ArgumentNullException when no bytes are sent.
 */
namespace DevExpress.XtraReports.Service.Native.EditActionInvokers {
    using System;
    using System.Drawing;
    using System.IO;
    using DevExpress.XtraReports.ServiceModel.DataContracts;
    using DevExpress.XtraReports.UI;
    
    internal class ChangeImageActionInvoker : EditActionBaseInvoker<XRPictureBox, ChangeImageAction> {
        protected override void ControlInvoke(XRPictureBox pictureBox, ChangeImageAction editAction) {
            if(editAction.Image == null) throw new ArgumentNullException("editAction.Image");
            // The stream is not disposed here, because an image created by Image.FromStream needs
            // its stream open for the image's lifetime.
            var imageStream = new MemoryStream(editAction.Image);
            pictureBox.Image = Image.FromStream(imageStream);
        }
    }
}
