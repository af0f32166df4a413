/*
 * Wraps FtpWebRequest calls to list a remote folder, upload one file and download one file, and
 * reports download progress through progressEvent. ftpGetFileList and ftpDownLoad push status text
 * through SetStatus, which raises the event and then pumps window messages. A caller on the UI
 * thread therefore stays responsive and can call Cancel in the middle of a transfer. During a
 * download, each chunk read goes through CalculeTemps, which refreshes the shared percentage,
 * remaining-time and rate fields before the next event. ftpDownLoad returns its error as a message
 * string that is empty on success, while ftpUpload lets exceptions reach the caller.
 */
using System;
using System.Net;
using System.IO;
using System.Diagnostics;
using System.Windows.Forms;
using System.Collections.Generic;
namespace MIROVEX
{
    class cFTPTool
    {
        /// <summary>
        /// Checked on every pass of the download loop. Only Cancel sets it, and nothing in this
        /// class sets it back to false, so after a cancel every later download on this instance
        /// stops before its first read.
        /// </summary>
        public bool bStop = false;
        /// <summary>
        /// Progress snapshot shared by ftpGetFileList, CalculeTemps and SetStatus; each event
        /// passes the current values of all six fields.
        /// </summary>
        private string sDureeRestante = "";
        private string sTaux = "";
        private string sStatus = "";
        private long done = 0;
        private long toDo = 0;
        private decimal prcDone = 0;
        public delegate void progressEventHandler(string sStatus, decimal prcDone, long toDo, long done, string sDureeRestante, string sTaux);
        private progressEventHandler progressEventDelegate;
        /// <summary>
        /// Add and remove run synchronized on the instance, so two threads subscribing at the same
        /// moment cannot lose a handler.
        /// </summary>
        public event progressEventHandler progressEvent
        {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add
            {
                progressEventDelegate += value;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove
            {
                progressEventDelegate -= value;
            }
        }
        /// <summary>
        /// Raises the event only when at least one handler is attached; handlers run synchronously
        /// on the calling thread.
        /// </summary>
        protected virtual void fireProgressEvent()
        {
            if (!object.ReferenceEquals(progressEventDelegate, null))
            {
                progressEventDelegate(sStatus, prcDone, toDo, done, sDureeRestante, sTaux);
            }
        }
        /// <summary>
        /// Sends the local file in one request and reports no progress.
        /// </summary>
        public string ftpUpload(string sFilePath, string sUserName, string sPassword, string sDestPath)
        {
            FileInfo fi = new FileInfo(sFilePath);
            string ss = fi.DirectoryName;
            string ssname = fi.Name;

            FtpWebRequest reqFTP = (FtpWebRequest)FtpWebRequest.Create(sDestPath + ssname);

            reqFTP.Proxy = null;
            reqFTP.UsePassive = true;
            reqFTP.UseBinary = true;
            reqFTP.KeepAlive = false;
            reqFTP.Credentials = new NetworkCredential(sUserName, sPassword);
            reqFTP.Method = WebRequestMethods.Ftp.UploadFile;
            fi = new FileInfo(sFilePath);
            FileStream fs = fi.OpenRead();
            Stream strm = null;
            try
            {
                int BufferSize = 2048;
                byte[] buffer = new byte[BufferSize];
                // Opening the request stream sends the command; the bytes then go over in 2048-byte
                // chunks until Read returns 0 at end of file.
                strm = reqFTP.GetRequestStream();
                int contentLen = fs.Read(buffer, 0, BufferSize);
                while (contentLen != 0)
                {
                    strm.Write(buffer, 0, contentLen);
                    contentLen = fs.Read(buffer, 0, BufferSize);
                }
            }
            finally
            {
                try
                {
                    if (strm != null)
                        strm.Close();
                }
                finally
                {
                    fs.Close();
                }
            }
            reqFTP = null;
            // Always returns an empty string; any failure surfaces as an exception instead.
            return "";
        }
        public string ftpDownLoad(string sFTPSourceFile, string sUserName, string sPassword, string sDestPath)
        {
            DateTime dStart = DateTime.Now;
            var ftpRequest = default(FtpWebRequest);
            int iFileSize = 0;
            string sMsgErreur = "";
            // Up to three tries of the size query. On success iES is set to 3, so the increment
            // below makes it 4 and ends the loop. If all three tries fail, the last error stays in
            // sMsgErreur and the download is skipped.
            int iES = 1;
            while (iES <= 3)
            {
                try
                {
                    ftpRequest = WebRequest.Create(sFTPSourceFile) as FtpWebRequest;
                    ftpRequest.Proxy = null;
                    ftpRequest.Method = WebRequestMethods.Ftp.GetFileSize;
                    ftpRequest.Credentials = new NetworkCredential(sUserName, sPassword);
                    ftpRequest.UsePassive = true;
                    ftpRequest.UseBinary = true;
                    ftpRequest.KeepAlive = true;
                    // The ContentLength of a GetFileSize response carries the remote size, which
                    // becomes the loop's stopping point below.
                    using (WebResponse sizeResponse = ftpRequest.GetResponse())
                        iFileSize = (int)sizeResponse.ContentLength;
                    sMsgErreur = "";
                    iES = 3;
                }
                catch (Exception ex)
                {
                    sMsgErreur = ex.Message + "\r\n" + ex.StackTrace.ToString();
                }
                iES += 1;
            }
            if (sMsgErreur == "")
            {
                // A second request performs the actual transfer. It sits outside any try, so a
                // failure here reaches the caller as an exception.
                ftpRequest = WebRequest.Create(sFTPSourceFile) as FtpWebRequest;
                ftpRequest.Proxy = null;
                ftpRequest.Method = WebRequestMethods.Ftp.DownloadFile;
                ftpRequest.Credentials = new NetworkCredential(sUserName, sPassword);
                ftpRequest.UsePassive = true;
                ftpRequest.UseBinary = true;
                ftpRequest.KeepAlive = false;
                FtpWebResponse ftpResponse = ftpRequest.GetResponse() as FtpWebResponse;
                Stream ftpResponseStream = ftpResponse.GetResponseStream();
                // Ensures a trailing backslash so the file name can be appended directly, e.g.
                // C:\data becomes C:\data\.
                if (!sDestPath.EndsWith("\\"))
                    sDestPath += "\\";
                try
                {
                    // A failure here is ignored; if the folder cannot be used, File.Open below
                    // fails and its message is returned.
                    Directory.CreateDirectory(sDestPath);
                }
                catch
                {
                }
                long cl = 1024;
                long offset = 0L;
                byte[] buffer = new byte[cl];
                FileStream file = null;
                try
                {
                    // FileMode.Create truncates any existing file with the same name.
                    file = File.Open(sDestPath + Path.GetFileName(sFTPSourceFile), FileMode.Create, FileAccess.Write);
                    SetStatus("Téléchargement de " + Path.GetFileName(sFTPSourceFile));
                }
                catch (Exception ex)
                {
                    sMsgErreur = ex.Message;
                }
                if (sMsgErreur == "")
                {
                    // Stops once the byte count reaches the size from the first request, on
                    // Cancel, or on the first read or write error.
                    while (!(offset >= iFileSize || bStop || sMsgErreur != ""))
                    {
                        try
                        {
                            int bytesRead = ftpResponseStream.Read(buffer, 0, buffer.Length);
                            if (bytesRead == 0)
                                throw new EndOfStreamException();
                            // Seeking to offset keeps the writes contiguous, so each chunk lands
                            // right after the bytes already written.
                            file.Seek(offset, SeekOrigin.Begin);
                            file.Write(buffer, 0, bytesRead);
                            offset += bytesRead;
                            CalculeTemps(dStart, offset, iFileSize);
                            SetStatus("Téléchargement de " + Path.GetFileName(sFTPSourceFile));
                        }
                        catch (Exception ex)
                        {
                            sMsgErreur = ex.Message;
                        }
                    }
                }
                // Each close has its own try, so one failing close does not skip the others.
                try
                {
                    ftpResponseStream.Close();
                }
                catch
                {
                }
                try
                {
                    file.Close();
                }
                catch
                {
                }
                try
                {
                    ftpResponse.Close();
                }
                catch
                {
                }
            }
            // Empty when the file was fully read or the transfer was cancelled; otherwise the text
            // of the error.
            return sMsgErreur;
        }

        /// <summary>
        /// Returns the entry names in sRemotePath, or an empty list on any connection or listing
        /// error; the error text itself is not returned.
        /// </summary>
        public List<string> ftpGetFileList(string sRemotePath, string sUserName, string sPassword)
        {
            List<string> lstFiles = new List<string>();
            string sMsgErreur = "";
            // Resets the progress snapshot so the status events carry no figures from an earlier
            // download.
            sDureeRestante = "";
            sTaux = "";
            sStatus = "";
            done = 0;
            toDo = 0;
            prcDone = 0;
            SetStatus("Connexion au répertoire distant : " + sRemotePath);
            FtpWebResponse webResponse = null;
            FtpWebRequest ftpRequest = (FtpWebRequest)WebRequest.Create(sRemotePath);
            ftpRequest.Proxy = null;
            // PrintWorkingDirectory is sent first as a connection and login check before the
            // listing.
            ftpRequest.Method = WebRequestMethods.Ftp.PrintWorkingDirectory;
            ftpRequest.Credentials = new NetworkCredential(sUserName, sPassword);
            ftpRequest.UsePassive = true;
            ftpRequest.UseBinary = true;
            ftpRequest.KeepAlive = false;
            try
            {
                webResponse = (FtpWebResponse)ftpRequest.GetResponse();
            }
            catch (Exception ex)
            {
                sMsgErreur = ex.Message;
                // The error appears in a message box only when the TRACE key of section PARAM in
                // pmsftpmaj.ini reads 1; the default is 0.
                if (TALDERA.global.ReadIni("PARAM", "TRACE", "0", "pmsftpmaj.ini").Trim() == "1")
                {
                    MessageBox.Show(sMsgErreur, "WebRequestMethods.Ftp.PrintWorkingDirectory");
                }
            }

            if (sMsgErreur == "")
            {
                webResponse.Close();
                ftpRequest = (FtpWebRequest)WebRequest.Create(sRemotePath);
                ftpRequest.Proxy = null;
                ftpRequest.Method = WebRequestMethods.Ftp.ListDirectory;
                ftpRequest.Credentials = new NetworkCredential(sUserName, sPassword);
                ftpRequest.UsePassive = true;
                ftpRequest.UseBinary = true;
                ftpRequest.KeepAlive = false;
                try
                {
                    webResponse = (FtpWebResponse)ftpRequest.GetResponse();
                }
                catch (Exception ex)
                {
                    sMsgErreur = ex.Message;
                    if (TALDERA.global.ReadIni("PARAM", "TRACE", "0", "pmsftpmaj.ini").Trim() == "1")
                    {
                        MessageBox.Show(sMsgErreur, ftpRequest.Method.ToString());
                    }
                }
                // Récupération des noms de fichiers remote
                if (sMsgErreur == "")
                {
                    SetStatus("Lecture du répertoire distant : " + sRemotePath);
                    Stream stm = webResponse.GetResponseStream();
                    System.IO.StreamReader sr = new System.IO.StreamReader(stm);
                    string ss;
                    try
                    {
                        ss = sr.ReadToEnd();
                    }
                    catch
                    {
                        sr.Close();
                        webResponse.Close();
                        throw;
                    }
                    // The ListDirectory reply has one name per CRLF-terminated line, and the split
                    // drops empty lines.
                    string[] files = ss.Split(new string[] { "\r\n" }, StringSplitOptions.RemoveEmptyEntries);
                    int iStart = 0;
                    for (int i = 0; i <= files.GetLength(0) - 1; i++)
                    {
                        if (files[i] != null && files[i] != "")
                        {
                            // Names that start with a dot, such as .profile, are left out.
                            if (!(files[i].ToUpper().StartsWith(".")))
                            {
                                // iStart is 0, so Substring keeps the whole name; Replace strips
                                // any carriage return left inside it.
                                lstFiles.Add(files[i].Substring(iStart).Replace("\r", ""));
                            }
                        }
                    }
                    sr.Close();
                }
                webResponse.Close();
            }

            return lstFiles;
        }
        /// <summary>
        /// After the event, DoEvents processes pending window messages so the form can repaint, and
        /// a click that calls Cancel can set bStop while a loop runs on the same thread.
        /// </summary>
        private void SetStatus(string s)
        {
            sStatus = s;
            fireProgressEvent();
            Application.DoEvents();
        }
        /// <summary>
        /// Takes effect only between chunks of ftpDownLoad; listing and upload never read the flag.
        /// </summary>
        public void Cancel()
        {
            bStop = true;
        }
        /// <summary>
        /// Example: 512000 of 1024000 bytes after 10 s gives prcDone 50 and speed 51200 B/s. The
        /// estimate is 512000/51200+1 = 11 s, so sDureeRestante is "11 secondes" and sTaux is "50
        /// Ko/sec.".
        /// </summary>
        private void CalculeTemps(DateTime dStart, long pDone, long pToDo)
        {
            done = pDone;
            toDo = pToDo;
            prcDone = 0;
            if (done != toDo)
                prcDone = Convert.ToDecimal(done) / Convert.ToDecimal(toDo) * 100;
            else
                prcDone = 100;
            // Calcul temps de transfert
            double sizeLeft = toDo - done;
            TimeSpan ts = DateTime.Now - dStart;
            double seconds = ts.TotalSeconds;
            double speed = done / seconds;
            // The extra second rounds the estimate up, so a finished transfer with nothing left
            // shows "1 seconde" rather than nothing.
            double t = sizeLeft / speed + 1;
            // Splits t into whole hours, minutes and seconds, e.g. 3725.4 gives 1 h, then 125.4
            // gives 2 min, leaving 5 s: "1 heure 2 minutes 5 secondes".
            int hours = (int)(t / 3600);
            t = t - (hours * 3600);
            int minutes = (int)(t / 60);
            t = t - (minutes * 60);
            int seconds2 = (int)t;
            sDureeRestante = "";
            if (hours > 0)
            {
                sDureeRestante = hours.ToString() + " heure";
                if (hours > 1)
                    sDureeRestante += "s";
            }
            if (minutes > 0)
            {
                if (sDureeRestante != "")
                    sDureeRestante += " ";
                sDureeRestante += minutes.ToString() + " minute";
                if (minutes > 1)
                    sDureeRestante += "s";
            }
            if (seconds2 > 0)
            {
                if (sDureeRestante != "")
                    sDureeRestante += " ";
                sDureeRestante += seconds2.ToString() + " seconde";
                if (seconds2 > 1)
                    sDureeRestante += "s";
            }
            if (hours + minutes + seconds2 < 1)
                sDureeRestante = "moins d'une seconde";

            // Rate in kilobytes per second, rounded to a whole number.
            sTaux = (speed / 1024).ToString("0") + " Ko/sec.";
        }
    }
}
