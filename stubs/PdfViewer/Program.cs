/*
 * Stand-in for the PDF viewer of the office machines, which is not rebuilt. TALDERA opens the
 * archived PDF of a send (a double click in the history list, fDAP.PrintLastSent) with the
 * desktop's document opener, here xdg-open: the script xdg-open beside this file starts this
 * program once its folder is on PATH. Like the viewer it opens the document named on its command
 * line, and this plain viewer then prints the document's full path and page count instead of
 * showing it. A file it can't read as a PDF is reported, with exit code 1.
 */
using System;
using System.IO;
using PdfSharp.Pdf;
using PdfSharp.Pdf.IO;

namespace PdfViewer
{
    public static class Program
    {
        static int Main(string[] args)
        {
            string sFile = string.Join(" ", args);
            try
            {
                using (PdfDocument doc = PdfReader.Open(sFile, PdfDocumentOpenMode.Import))
                    Console.WriteLine("visionneuse PDF : " + Path.GetFullPath(sFile) + " ouvert (" + doc.PageCount + " page(s)).");
                return 0;
            }
            catch (Exception e)
            {
                Console.Error.WriteLine("visionneuse PDF : impossible d'ouvrir '" + sFile + "' - " + e.Message);
                return 1;
            }
        }
    }
}
