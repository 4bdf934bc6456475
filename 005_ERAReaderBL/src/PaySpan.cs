/*
 * Downloads .edi files from each PaySpan client's SFTP server into dated local folders and records
 * each download through the data layer. A separate pass reads back the recorded-but-unread files
 * and hands all their contents to the data layer in one batch. GetFileFromPayspan drives the
 * download pass, calling GetFileFrom_Payspan_ForClient once per login row.
 * ReadPayspanDownloadedERAFile drives the read pass from database rows. Every data-layer call
 * opens its own DAL.PaySpan in a using block. Failures never propagate: they are appended to
 * payspanError and counted. _IxtavioLoginId should be set first, because it is stamped onto every
 * log entry and stored record.
 */
using ERAReader.DAL.Interfaces;
using Rebex.Net;
using System;
using System.Collections.Generic;
using System.Data;
using System.IO;
using System.Linq;
using JalteTix;
using System.Threading;
namespace ERAReader.BL
{
    public class PaySpan
    {
        /// <summary>
        /// Accumulates error text across every call on this instance; nothing in this class clears
        /// it.
        /// </summary>
        public string payspanError { get; set; }
        /// <summary>
        /// The four counters only ever increase, so after several runs on one instance they hold
        /// totals for all of those runs.
        /// </summary>
        public long payspandownloadSuccessFileCount { get; set; }
        public long payspandownloadErrorFileCount { get; set; }
        public long payspanReadSuccessFileCount { get; set; }
        public long payspanReadErrorFileCount { get; set; }
        /// <summary>
        /// Passed to every log call and copied onto each record before it is inserted or batched.
        /// </summary>
        public string _IxtavioLoginId;

        public void LogFunctionflow(string logmsg)
        {
            using (IPaySpan objPaySpanDAL = new global::ERAReader.DAL.PaySpan())
            {
                objPaySpanDAL.LogFunctionflow(logmsg, _IxtavioLoginId);
            }
        }

        /// <summary>
        /// The message is logged under the _IxtavioLoginId field; every caller in this class passes
        /// that same field as the argument.
        /// </summary>
        public void LogErrorOrDebugg(string logmsg, string ixtavioLoginId, MessageType type)
        {
            using (IPaySpan objPaySpanDAL = new global::ERAReader.DAL.PaySpan())
            {
                objPaySpanDAL.LogErrorOrDebugg(logmsg, _IxtavioLoginId, type);
            }
        }

        public List<BO.PaySpan> GetPaySpanLoginDetails()
        {
            using (IPaySpan objPaySpanDAL = new global::ERAReader.DAL.PaySpan())
            {
                return objPaySpanDAL.GetPaySpanLoginDetails();
            }
        }


        /// <summary>
        /// A failure for one login row is caught here, so the loop moves on to the next client.
        /// </summary>
        public void GetFileFromPayspan()
        {

            List<BO.PaySpan> paySpandetais = GetPaySpanLoginDetails();

            foreach (BO.PaySpan item in paySpandetais)
            {
                try
                {
                    GetFileFrom_Payspan_ForClient(item);
                }
                catch (Exception ex)
                {

                    // Appended with no separator, so consecutive messages run together.
                    payspanError += ex.Message;
                    this.LogErrorOrDebugg("ERROR : GetFileFromPayspan " + ex.Message, this._IxtavioLoginId, MessageType.Error);

                }

            }

        }


        /// <summary>
        /// Downloads every .edi file not yet recorded for this client into
        /// &lt;strPaySpanFileLocation&gt;&lt;AXClientCode&gt;/&lt;yyyy-MM-dd&gt;/, then records
        /// each one.
        /// </summary>
        public void GetFileFrom_Payspan_ForClient(BO.PaySpan ObjPaySpan)
        {
            // Disposed in the finally block whether or not connecting or downloading succeeds.
            Sftp sftp = new Sftp();
            try
            {

                LogFunctionflow("Method :GetFileFrom_Payspan_ForClient; Login To " + ObjPaySpan.AXClientCode.ToString() + " -" + DateTime.Now.ToString());
                sftp.Connect(ObjPaySpan.HostURL);
                sftp.Login(ObjPaySpan.UserName, ObjPaySpan.password);
                LogFunctionflow("Connected the client " + ObjPaySpan.AXClientCode.ToString() + " to sftp -" + DateTime.Now.ToString());
                string spantoday = "";
                string strDownloadFilePath = "";
                // Ordered by creation time, oldest first, so files are downloaded and recorded in
                // the order the server created them.
                List<SftpItem> filesinftp = sftp.GetList().OrderBy(file => file.Created).ToList();


                foreach (SftpItem file in filesinftp)
                {


                    // This is a case-sensitive substring test: "a.edi.bak" passes, but "A.EDI"
                    // does not.
                    if (file.Name.Contains(".edi"))
                    {

                        LogFunctionflow("SftpItem loop " + file.Name + " of client " + ObjPaySpan.AXClientCode.ToString() + " -" + DateTime.Now.ToString());

                        // The same ObjPaySpan is reused for every file, so it is given the current
                        // name before the already-downloaded lookup receives it.
                        ObjPaySpan.strFileName = file.Name;
                        // Files that the data layer reports as already downloaded are skipped
                        // entirely.
                        if (!Is_PaySpanFile_Downloaded(ObjPaySpan))
                        {
                            try
                            {
                                // Pieces are joined with no separator between the location and the
                                // client code, so the location must end with one. For example,
                                // "D:/era/" + "C01" + "/" gives "D:/era/C01/".
                                strDownloadFilePath = ObjPaySpan.strPaySpanFileLocation + ObjPaySpan.AXClientCode + "/";


                                if (!Directory.Exists(strDownloadFilePath))
                                {
                                    Directory.CreateDirectory(strDownloadFilePath);
                                }

                                // The date is taken per file, so a run that crosses midnight
                                // splits its files across two day folders.
                                spantoday = DateTime.Now.ToString("yyyy-MM-dd");
                                strDownloadFilePath = strDownloadFilePath + spantoday + "/";
                                if (!Directory.Exists(strDownloadFilePath))
                                {
                                    Directory.CreateDirectory(strDownloadFilePath);
                                }

                                LogFunctionflow("Starts downloading file " + file.Name + " of client " + ObjPaySpan.AXClientCode.ToString() + " from sftp" + DateTime.Now.ToString());
                                // GetLocalFilePath throws on names with path parts; that exception
                                // lands in the per-file catch and is counted as a download error.
                                sftp.GetFile(file.Name, GetLocalFilePath(strDownloadFilePath, file.Name));

                                // A fixed five-second wait follows every download, and another
                                // one-second wait follows recording, so each new file adds at
                                // least six seconds.
                                Thread.Sleep(5000);

                                // This is a substring match anywhere in the name:
                                // "remit_835_01.edi" becomes type "835", and any other name gets
                                // an empty type.
                                if (file.Name.Contains("835"))
                                {
                                    ObjPaySpan.strFileType = "835";
                                }
                                else
                                {
                                    ObjPaySpan.strFileType = "";
                                }

                                // Only the folder is stored; the read pass later joins this path
                                // with the file name to reopen the file.
                                ObjPaySpan.strFilepath = strDownloadFilePath;
                                ObjPaySpan.IxtavioLoginId = _IxtavioLoginId;

                                //Insert the file download information into table
                                InsertdownloadedpayspanfileInfo(ObjPaySpan);

                                System.Threading.Thread.Sleep(1000);

                                // Counted only once the insert has returned; any exception before
                                // that point leaves no record of the file.
                                payspandownloadSuccessFileCount++;
                                LogFunctionflow("End downloading file " + file.Name + " of client " + ObjPaySpan.AXClientCode.ToString() + " from sftp" + DateTime.Now.ToString());

                            }
                            catch (Exception ex)
                            {
                                // The error text is numbered by the running error count, for
                                // example a new line followed by "1. a.edi : message".
                                payspandownloadErrorFileCount++;
                                payspanError += Environment.NewLine;
                                payspanError = payspanError + payspandownloadErrorFileCount.ToString() + ". " + file.Name + " : " + ex.Message;
                                this.LogErrorOrDebugg("Error :GetFileFrom_Payspan_ForClient " + ex.Message, this._IxtavioLoginId, MessageType.Error);

                            }
                        }
                    }

                }
            }

            catch (Exception ex)
            {

                // Connect, login or listing failures land here and abandon all remaining files for
                // this client.
                payspanError = payspanError + Environment.NewLine + ex.Message;

                this.LogErrorOrDebugg("Error :GetFileFrom_Payspan_ForClient " + ex.Message, this._IxtavioLoginId, MessageType.Error);

            }
            finally
            {
                sftp.Dispose();
            }

        }

        /// <summary>
        /// Accepts only a bare file name. "sub/x.edi" reduces to "x.edi", which differs from the
        /// input, so it throws; ".", ".." and empty names also throw.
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

        public bool Is_PaySpanFile_Downloaded(BO.PaySpan obj)
        {
            using (IPaySpan objPaySpanDAL = new global::ERAReader.DAL.PaySpan())
            {
                return objPaySpanDAL.Is_PaySpanFile_Downloaded(obj);
            }
        }
        public void InsertdownloadedpayspanfileInfo(BO.PaySpan objBO)
        {
            using (IPaySpan objIPaySpanDAL = new global::ERAReader.DAL.PaySpan())
            {
                objIPaySpanDAL.InsertdownloadedpayspanfileInfo(objBO);
            }
        }


        public DataSet GetPaySpan_UnreadERA_FileInfo()
        {
            using (IPaySpan objIPaySpanDAL = new global::ERAReader.DAL.PaySpan())
            {
                return objIPaySpanDAL.GetPaySpan_UnreadERA_FileInfo();
            }
        }

        /// <summary>
        /// Reads every row returned as unread, loads each referenced file's full text into a
        /// BO.PaySpan, and then saves the whole list with a single InsertToGetFile call.
        /// </summary>
        public void ReadPayspanDownloadedERAFile()
        {

            DataSet unereadFilese = GetPaySpan_UnreadERA_FileInfo();
            // These values are declared outside the loop, so after an exception they still hold
            // the last row's values.
            string filename = "";
            string path = "";
            string chouse = "";
            decimal fileID = 0;
            decimal clientID = 0;
            try
            {
                // With no table or no rows, nothing is read and no insert is attempted.
                if (unereadFilese.Tables.Count > 0 && unereadFilese.Tables[0].Rows.Count > 0)
                {

                    List<BO.PaySpan> objPaySpanList = new List<BO.PaySpan>();

                    foreach (DataRow erafile in unereadFilese.Tables[0].Rows)
                    {
                        filename = erafile["VC_FileName"].ToString();
                        path = erafile["VC_Downloaded_Path"].ToString();
                        chouse = erafile["VC_CHouse"].ToString();
                        // A DBNull in either id column makes Convert.ToDecimal throw. That
                        // exception reaches the outer catch and skips the batch insert for every
                        // row.
                        fileID = Convert.ToDecimal(erafile["N_ID"]);
                        clientID = Convert.ToDecimal(erafile["N_CLIENTIDF"]);



                        LogFunctionflow("START : ReadPayspanDownloadedERAFile : " + filename + " on " + DateTime.Now.ToString());

                        // The reader is opened outside the inner try, so a missing file jumps to
                        // the outer catch, ending the loop and skipping the insert.
                        using (StreamReader _StreamReader = new StreamReader(path + filename))
                        {
                            try
                            {
                                string filecontent = _StreamReader.ReadToEnd();
                                _StreamReader.Close();


                                BO.PaySpan objBO = new BO.PaySpan();
                                objBO.IxtavioLoginId = this._IxtavioLoginId;

                                objBO.ReadFile_Content = filecontent;
                                objBO.strCHouse = chouse;
                                // The name decides the prefix: "x835.edi" is stored as
                                // "ERA_x835.edi", and other names are kept unchanged.
                                if (filename.Contains("835"))
                                {
                                    objBO.strFileName = "ERA_" + filename;
                                }
                                else
                                {
                                    objBO.strFileName = filename;
                                }

                                objBO.N_FileId = fileID;
                                objBO.ClientID = clientID;
                                objPaySpanList.Add(objBO);
                                payspanReadSuccessFileCount++;
                            }
                            catch (Exception ex)
                            {

                                payspanReadErrorFileCount++;
                                payspanError += Environment.NewLine;
                                // No separator is placed between the file name and the exception
                                // message.
                                payspanError = payspanError + (payspanReadErrorFileCount).ToString() + ". " + filename + (ex).Message;

                            }
                        }

                    }


                    LogFunctionflow("START : Save the read file into getfile table " + DateTime.Now.ToString());
                    //Save the read file into getfile table
                    using (IPaySpan _objIPaySpanDAL = new global::ERAReader.DAL.PaySpan())
                    {
                        try
                        {
                            // One call saves every file read successfully; a failure here is added
                            // to payspanError but not logged.
                            _objIPaySpanDAL.InsertToGetFile(objPaySpanList);
                        }
                        catch (Exception ex)
                        {
                            payspanError = payspanError + Environment.NewLine + "Exception thrown on Save the read file into getfile table " + ex.Message;

                        }
                    }


                }
            }
            catch (Exception ex)
            {
                // Errors reaching this catch are both recorded in payspanError and logged.
                payspanError = payspanError + Environment.NewLine + ex.Message;
                this.LogErrorOrDebugg("ERROR : ReadPayspanDownloadedERAFile " + ex.Message, this._IxtavioLoginId, MessageType.Error);
            }

        }
    }
}
