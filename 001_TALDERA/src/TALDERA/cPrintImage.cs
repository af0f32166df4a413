/*
 * Maps a one-based printed page number onto the page controls in fDAP.lstVolet and asks the
 * matching control to write that page as an image file. The first volet gives page 1, and the
 * ucPageDeux volet gives one page per item. The next seven volets follow in order, and pageCount
 * adds all of these up. fDAP's status label shows the page being prepared.
 */
using System;
using System.Drawing.Imaging;
using System.Runtime.InteropServices;

namespace TALDERA
{
    /// <summary>
    /// Carries a fixed GUID for COM and no generated class interface; it holds only the form whose
    /// volets it prints.
    /// </summary>
    [Guid("72CF2A12-BB41-418f-83BC-58D66F79EAC1")]
    [ClassInterface(ClassInterfaceType.None)]
    public class cPrintImage
    {
        fDAP fDAP = null;

        public cPrintImage(fDAP fDAP)
        {
            this.fDAP = fDAP;
        }

        public void Dispose()
        {
            this.fDAP = null;
        }

        public int pageCount
        {
            get { return GetPageCount(); }
        }

        public bool CreatePageImage(int iPage, string sFileName)
        {
            // 635/664
            ImageFormat imageFormat = ImageFormat.Jpeg;
            // The extension is compared in upper case and picks the encoder; any other extension,
            // ".JPG" included, keeps JPEG.
            if (sFileName.ToUpper().EndsWith(".BMP")) imageFormat = ImageFormat.Bmp;
            if (sFileName.ToUpper().EndsWith(".GIF")) imageFormat = ImageFormat.Gif;
            if (sFileName.ToUpper().EndsWith(".TIF")) imageFormat = ImageFormat.Tiff;
            if (sFileName.ToUpper().EndsWith(".PNG")) imageFormat = ImageFormat.Png;
            if (sFileName.ToUpper().EndsWith(".WMF")) imageFormat = ImageFormat.Wmf;
            if (sFileName.ToUpper().EndsWith(".EMF")) imageFormat = ImageFormat.Emf;

            string sStatus = fDAP.lblStatus.Text;
            fDAP.lblStatus.Text = "Préparation de la page " + iPage.ToString();
            fDAP.lblStatus.Refresh();
            
            // Page numbers outside 1..pageCount return false and nothing is rendered.
            if (iPage < 1 || iPage > pageCount)
            {
                fDAP.lblStatus.Text = sStatus;
                fDAP.lblStatus.Refresh();
                return false;
            }
            else
            {
                // Page 1
                if (iPage == 1)
                {
                    ((ucPage)fDAP.lstVolet[0]).CreatePageImage(sFileName, imageFormat);
                }

                // 2 à n, avec n nombre d'items dans la page 2
                if (iPage >= 2 && iPage - 1 <= ((ucPageDeux)fDAP.lstVolet[1]).pageCount())
                {
                    ((ucPage)fDAP.lstVolet[1]).CreatePageDeuxImage(sFileName, imageFormat, iPage);
                }

                // n+1 à n+7, avec n nombre d'items dans la page 2
                for (int i = 1; i < 8; i++)
                {
                    // With 3 items in page two, pages 2 to 4 are those items, i = 1 gives page 5
                    // from lstVolet[2], and i = 7 gives page 11 from lstVolet[8].
                    if (iPage == 1 + ((ucPageDeux)fDAP.lstVolet[1]).pageCount() + i)
                        ((ucPage)fDAP.lstVolet[i + 1]).CreatePageImage(sFileName, imageFormat);
                }

                fDAP.lblStatus.Text = sStatus;
                fDAP.lblStatus.Refresh();
                return System.IO.File.Exists(sFileName);
            }
        }

     
        private int GetPageCount()
        {
            int iPageCount = 0;
            for (int i = 0; i < fDAP.lstVolet.Count; i++)
            {
                if (fDAP.lstVolet[i] is ucPageNeuf)
                {
                    // ucPageNeuf adds its single page only when global.data.numDAP is above zero;
                    // every other volet adds its pageCount, which is the item count for ucPageDeux
                    // and 1 otherwise.
                    if (global.data.numDAP > 0)
                        iPageCount++;
                }
                else
                    iPageCount += ((ucPage)fDAP.lstVolet[i]).pageCount();
            }
            return iPageCount;
        }
    }
}
