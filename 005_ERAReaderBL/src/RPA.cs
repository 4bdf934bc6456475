/*
 * Downloads .ARA files from one RPA SFTP account into dated local folders and records each
 * download through the data layer. A separate pass reads back the recorded-but-unread files and
 * saves their contents in one batch. GetFileFromRPA uses the single login record from
 * GetRPALoginDetails and works inside the server's "era" directory. ReadRPADownloadedERAFile is
 * driven by database rows and takes each file's type from those rows. Each data-layer call opens
 * its own DAL.RPA. Errors go into RPAError and the counters, which accumulate for the life of the
 * instance.
 */
using ERAReader.DAL.Interfaces;
using Rebex.Net;
using System;
using System.Collections.Generic;
using System.Data;
using System.IO;
using System.Linq;
using JalteTix;

namespace ERAReader.BL
{
    public class RPA
    {
        /// <summary>
        /// Accumulated error text; nothing in this class resets it.
        /// </summary>
        public string RPAError { get; set; }
        public long RPAdownloadSuccessFileCount { get; set; }
        public long RPAdownloadErrorFileCount { get; set; }
        public long RPAReadSuccessFileCount { get; set; }
        public long RPAReadErrorFileCount { get; set; }
        /// <summary>
        /// Copied onto log entries and onto every record built by this class.
        /// </summary>
        public string _IxtavioLoginId;

        public void LogFunctionflow(string logmsg)
        {
            using (IRPA objrpaDAL = new global::ERAReader.DAL.RPA())
            {
                objrpaDAL.LogFunctionflow(logmsg, _IxtavioLoginId);
            }
        }

        /// <summary>
        /// The message is logged under the _IxtavioLoginId field rather than under the argument.
        /// </summary>
        public void LogErrorOrDebugg(string logmsg, string ixtavioLoginId, MessageType type)
        {
            using (IRPA objrpaDAL = new global::ERAReader.DAL.RPA())
            {
                objrpaDAL.LogErrorOrDebugg(logmsg, _IxtavioLoginId, type);
            }
        }

        /// <summary>
        /// Returns a single login record, and GetFileFromRPA treats null as no account configured.
        /// </summary>
        public BO.RPA GetRPALoginDetails()
        {
            using (IRPA objrpaDAL = new global::ERAReader.DAL.RPA())
            {
                return objrpaDAL.GetRPALoginDetails();
            }
        }


        /// <summary>
        /// Downloads new .ARA files from the server's "era" directory into
        /// &lt;strRPAFileLocation&gt;/&lt;yyyy-MM-dd&gt;/ and records each one.
        /// </summary>
        public void GetFileFromRPA()
        {

            // The details are fetched before the try, so an exception from this lookup is not
            // caught by this method.
            BO.RPA rpaLoginDetails = GetRPALoginDetails();
            Sftp sftp = new Sftp();
            try
            {
                LogFunctionflow("Method :GetFileFromRPA() , Login To RPA -" + DateTime.Now.ToString());
                if (rpaLoginDetails != null)
                {
                    sftp.Connect(rpaLoginDetails.HostURL);
                    sftp.Login(rpaLoginDetails.UserName, rpaLoginDetails.password);
                    // All listing and downloads below are relative to the "era" directory.
                    sftp.ChangeDirectory("era");

                    LogFunctionflow("Connected the RPA through sftp -" + DateTime.Now.ToString());
                    string rpatoday = "";
                    string strDownloadFilePath = "";
                    // Every record from this run takes its clearing-house value from the login
                    // record.
                    string chouse = rpaLoginDetails.strCHouse;
                    // The filter is case-sensitive: "x.ARA" is kept and "x.ara" is dropped. Files
                    // are then ordered oldest first by creation time.
                    List<SftpItem> sftpFilesInServer = sftp.GetList().Where(file => file.Name.Contains(".ARA")).OrderBy(file => file.Created).ToList();

                    foreach (SftpItem file in sftpFilesInServer)
                    {
                        if (file.Name.ToUpper().Contains(".ARA"))
                        {
                            LogFunctionflow("SftpItem loop " + file.Name + " -" + DateTime.Now.ToString());

                            // A fresh object is built for each file, so no values carry over from
                            // the previous file.
                            BO.RPA objRPA = new BO.RPA();
                            objRPA.strCHouse = chouse;
                            objRPA.strFileName = file.Name;

                            // Files that the data layer reports as already downloaded are skipped.
                            if (!Is_RPAFileDownloaded(objRPA))
                            {
                                try
                                {
                                    // The location comes from the newly built BO.RPA, not from the
                                    // login details, since only the clearing house and file name
                                    // have been set on it.
                                    strDownloadFilePath = objRPA.strRPAFileLocation + "/";


                                    if (!Directory.Exists(strDownloadFilePath))
                                    {
                                        Directory.CreateDirectory(strDownloadFilePath);
                                    }

                                    // The date is taken per file, so a run that crosses midnight
                                    // uses two day folders.
                                    rpatoday = DateTime.Now.ToString("yyyy-MM-dd");
                                    strDownloadFilePath = strDownloadFilePath + rpatoday + "/";
                                    if (!Directory.Exists(strDownloadFilePath))
                                    {
                                        Directory.CreateDirectory(strDownloadFilePath);
                                    }
                                    LogFunctionflow("Starts downloading file " + file.Name + " of RPA from sftp" + DateTime.Now.ToString());
                                    // A name containing path parts makes GetLocalFilePath throw;
                                    // that exception is counted in the per-file catch.
                                    sftp.GetFile(file.Name, GetLocalFilePath(strDownloadFilePath, file.Name));
                                    System.Threading.Thread.Sleep(1000);
                                    if (file.Name.ToUpper().Contains(".ARA"))
                                    {
                                        // Files that reach this point are recorded with type
                                        // "835".
                                        objRPA.strFileType = "835";
                                    }
                                    else
                                    {
                                        objRPA.strFileType = "HTML_EOB";
                                    }

                                    // The folder alone is stored; the read pass joins it with the
                                    // file name.
                                    objRPA.strFilepath = strDownloadFilePath;
                                    objRPA.IxtavioLoginId = _IxtavioLoginId;

                                    //Insert the file download information into table
                                    InsertdownloadedRPAfileInfo(objRPA);

                                    // Each file adds two one-second waits, one after the download
                                    // and one after the insert.
                                    System.Threading.Thread.Sleep(1000);

                                    // Counted only after the insert returns without an exception.
                                    RPAdownloadSuccessFileCount++;
                                    LogFunctionflow("End downloading file " + file.Name + " from sftp" + DateTime.Now.ToString());

                                }
                                catch (Exception ex)
                                {
                                    RPAdownloadErrorFileCount++;
                                    RPAError += Environment.NewLine;
                                    // The error text is numbered by the running error count, for
                                    // example a new line followed by "2. y.ARA : message".
                                    RPAError = RPAError + RPAdownloadErrorFileCount.ToString() + ". " + file.Name + " : " + ex.Message;
                                    this.LogErrorOrDebugg("Error :GetFileFromRPA() - " + ex.Message, this._IxtavioLoginId, MessageType.Error);

                                }
                            }


                        }
                    }
                }
                else
                {
                    // No connection is attempted; the message is logged as DEBUG, and the finally
                    // block still disposes the unused client.
                    RPAError += "RPA Login Details not exists.";
                    this.LogErrorOrDebugg("Error :GetFileFromRPA() - " + RPAError, this._IxtavioLoginId, MessageType.DEBUG);
                }

            }
            catch (Exception ex)
            {
                RPAError += ex.Message;
                // The whole accumulated RPAError is logged, not just this message, so earlier
                // errors appear again in this log entry.
                this.LogErrorOrDebugg("Error :GetFileFromRPA() - " + RPAError, this._IxtavioLoginId, MessageType.Error);
            }
            finally
            {
                sftp.Dispose();
            }

        }

        /// <summary>
        /// Accepts only a bare file name; names with directory parts, ".", ".." or empty names
        /// throw InvalidOperationException.
        /// </summary>
        private static string GetLocalFilePath(string folder, string fileName)
        {
            string name = Path.GetFileName(fileName);
            if (string.IsNullOrEmpty(name) || name != fileName || name == "." || name == "..")
            {
                throw new InvalidOperationException("Invalid file name: " + fileName);
            }
            return folder + name;
        }

        public bool Is_RPAFileDownloaded(BO.RPA obj)
        {
            using (IRPA objrpaDAL = new global::ERAReader.DAL.RPA())
            {
                return objrpaDAL.Is_RPAFileDownloaded(obj);
            }
        }
        public void InsertdownloadedRPAfileInfo(BO.RPA objBO)
        {
            using (IRPA objIRPADAL = new global::ERAReader.DAL.RPA())
            {
                objIRPADAL.InsertdownloadedRPAfileInfo(objBO);
            }
        }


        public DataSet GetRPA_UnreadERA_FileInfo()
        {
            using (IRPA objIRPADAL = new global::ERAReader.DAL.RPA())
            {
                return objIRPADAL.GetRPA_UnreadERA_FileInfo();
            }
        }

        /// <summary>
        /// Loads the full text of each unread file listed by the data layer and saves them together
        /// through one InsertToGetFile call. An exception that escapes the loop is discarded with
        /// no log entry and no RPAError text.
        /// </summary>
        public void ReadRPADownloadedERAFile()
        {

            DataSet unereadFilese = GetRPA_UnreadERA_FileInfo();
            string filename = "";
            string path = "";
            string chouse = "";
            decimal fileID = 0;
            string fileType = "";
            try
            {
                // An empty result does nothing, not even the insert call.
                if (unereadFilese.Tables.Count > 0 && unereadFilese.Tables[0].Rows.Count > 0)
                {

                    List<BO.RPA> objRPAList = new List<BO.RPA>();

                    foreach (DataRow erafile in unereadFilese.Tables[0].Rows)
                    {
                        filename = erafile["VC_FileName"].ToString();
                        path = erafile["VC_Downloaded_Path"].ToString();
                        chouse = erafile["VC_CHouse"].ToString();
                        // A DBNull id makes Convert.ToDecimal throw into the silent outer catch,
                        // abandoning the remaining rows and the insert.
                        fileID = Convert.ToDecimal(erafile["N_ID"]);
                        // Unlike the PaySpan reader, the "ERA_" prefix here depends on this stored
                        // type, not on the file name.
                        fileType = erafile["VC_FileType"].ToString();


                        LogFunctionflow("START : ReadRPADownloadedERAFile : " + filename + " on " + DateTime.Now.ToString());

                        // A missing file throws from this constructor, outside the inner try, and
                        // so ends the whole pass.
                        using (StreamReader _StreamReader = new StreamReader(path + filename))
                        {
                            try
                            {
                                string filecontent = _StreamReader.ReadToEnd();
                                _StreamReader.Close();


                                BO.RPA objBO = new BO.RPA();
                                objBO.IxtavioLoginId = this._IxtavioLoginId;

                                objBO.ReadFile_Content = filecontent;
                                objBO.strCHouse = chouse;
                                // A stored type of "835" turns "a.ARA" into "ERA_a.ARA".
                                if (fileType.Contains("835"))
                                {
                                    objBO.strFileName = "ERA_" + filename;
                                }
                                else
                                {
                                    objBO.strFileName = filename;
                                }

                                objBO.N_FileId = fileID;
                                // RPA records always carry client id 0.
                                objBO.ClientID = 0;
                                objRPAList.Add(objBO);
                                RPAReadSuccessFileCount++;
                            }
                            catch (Exception ex)
                            {

                                RPAReadErrorFileCount++;
                                RPAError += Environment.NewLine;
                                // The file name and the exception message are joined with no
                                // separator.
                                RPAError = RPAError + (RPAReadErrorFileCount).ToString() + ". " + filename + (ex).Message;

                            }
                        }

                    }


                    LogFunctionflow("START : Save the read file into getfile table " + DateTime.Now.ToString());
                    //Save the read file into getfile table
                    using (IRPA _objIRPADAL = new global::ERAReader.DAL.RPA())
                    {
                        try
                        {
                            // A failure saving the batch is recorded in RPAError but not logged.
                            _objIRPADAL.InsertToGetFile(objRPAList);
                        }
                        catch (Exception ex)
                        {
                            RPAError = RPAError + Environment.NewLine + "Exception thrown on Save the read file into getfile table " + ex.Message;

                        }
                    }


                }
            }
            catch (Exception)
            {

            }

        }
    }
}
