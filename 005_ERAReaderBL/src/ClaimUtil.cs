/*
 * Helpers for building outgoing claim batch files and receiving response files. Small mappers turn
 * insurance type, relationship and gender words into short codes, and formatters render dates,
 * times and zero-padded numbers as plain digit strings. On the outgoing side,
 * GetEncodedFileContent writes a segment to a dated text file, zips it with Ionic.Zip and hands
 * back the archive as Base64. On the incoming side, StoreReadResponses and the zip branch of
 * WriteToFile decode a Base64 archive, extract the entries that IsInsideFolder keeps within the
 * extract folder, wrap each text in a ClaimInfo and pass the batch to
 * DAL.Claim.SaveGetFileResponseDetails. Both use the shared static claimResponses list, which each
 * resets on entry.
 */
using System;
using System.Collections.Generic;
using System.Text;
using System.IO;
using Ionic.Zip;
using System.Data.SqlTypes;
using ERAReader.BO;
using ERAReader.DAL;

namespace ERAReader.BL
{
    public class ClaimUtil
    {

        #region PRIVATE VARIABLE

        /// <summary>
        /// Shared by StoreReadResponses and WriteToFile: each replaces it with a new list on entry,
        /// the zip-reading paths add one ClaimInfo per extracted non-empty entry, and the whole
        /// list goes to SaveGetFileResponseDetails in one call.
        /// </summary>
        private static List<ClaimInfo> claimResponses;

        #endregion


        #region PUBLIC METHOD

        #region GetInsuranceType
        /// <summary>
        /// To get insurance type code.
        /// </summary>
        /// <param name="sInsType">insurance type.</param>
        /// <returns>returns insurance type code.</returns>
        public static string GetInsuranceType(string sInsType)
        {
            // Null, empty and unrecognised text all fall through to "P". Matching ignores case and
            // surrounding spaces, so " secondary " gives "S".
            string insType = "P";

            if (string.IsNullOrEmpty(sInsType))
            {
                return insType;
            }

            switch (sInsType.Trim().ToUpper())
            {
                case "PRIMARY":
                    insType = "P";
                    break;
                case "SECONDARY":
                    insType = "S";
                    break;
                case "TERTIARY":
                    insType = "T";
                    break;
            }
            return insType;
        }


        #endregion

        #region GetRelationshipCode
        /// <summary>
        /// To get patient relation ship with subscriber.
        /// </summary>
        /// <param name="sRelationship">patient/subscriber relation.</param>
        /// <returns>returns patient relation ship with subscriber.</returns>
        public static string GetRelationshipCode(string sRelationship)
        {
            // Any text other than spouse or child, including null, empty or unknown words, yields
            // "G8", the same code as "OTHER". For example, "Child " trims and upper-cases to
            // "CHILD" and yields "19".
            string relation = "G8";

            if (string.IsNullOrEmpty(sRelationship))
            {
                return relation;
            }

            switch (sRelationship.Trim().ToUpper())
            {
                case "SPOUSE":
                    relation = "01";
                    break;
                case "CHILD":
                    relation = "19";
                    break;
                case "OTHER":
                    relation = "G8";
                    break;
            }
            return relation;
        }


        #endregion

        #region GetGender
        /// <summary>
        /// To get patent gender.
        /// </summary>
        /// <param name="sGender">gender in words.</param>
        /// <returns>returns gender.</returns>
        public static string GetGender(string sGender)
        {
            // Only MALE and FEMALE change the result, after trimming and case folding; anything
            // else, null and empty included, gives "U".
            string gender = "U";

            if (string.IsNullOrEmpty(sGender))
            {
                return gender;
            }

            switch (sGender.Trim().ToUpper())
            {
                case "MALE":
                    gender = "M";
                    break;
                case "FEMALE":
                    gender = "F";
                    break;
                case "UNKNOWN":
                    gender = "U";
                    break;
            }
            return gender;
        }


        #endregion


        /// <summary>
        /// Left-pads single digits with one zero, so 7 becomes "07", while 12 or 123 are written
        /// unchanged. The date and time formatters below rely on this for month, day, hour, minute
        /// and second.
        /// </summary>
        public static string GetDoubleDigitString(int number)
        {
            StringBuilder sbNumber = new StringBuilder();
            if (number < 10)
            {
                sbNumber.Append("0").Append(number);
            }
            else
            {
                sbNumber.Append(number);
            }

            return sbNumber.ToString();
        }

        /// <summary>
        /// YYMMDD keeps only the last two characters of the four-digit year; any other DateType
        /// writes the full year. Month and day come out as two digits, so month 3 and day 7 end the
        /// string with "0307".
        /// </summary>
        public static string GetDateString(DateType dateType, DateTime CurrentDate)
        {
            StringBuilder sbDate = new StringBuilder();
            if (dateType == DateType.YYMMDD)
            {
                sbDate.Append(CurrentDate.Year.ToString().Substring(2, 2));
            }
            else
            {
                sbDate.Append(CurrentDate.Year);
            }
            sbDate.Append(GetDoubleDigitString(CurrentDate.Month));
            sbDate.Append(GetDoubleDigitString(CurrentDate.Day));
            return sbDate.ToString();
        }

        /// <summary>
        /// Hours and minutes are written as two digits, and seconds are added only for HHMMSS. So
        /// 9:05:03 gives "090503" there and "0905" for any other TimeType.
        /// </summary>
        public static string GetTimeString(TimeType timeType, DateTime CurrentDate)
        {
            StringBuilder sbTime = new StringBuilder();

            sbTime.Append(GetDoubleDigitString(CurrentDate.Hour));
            sbTime.Append(GetDoubleDigitString(CurrentDate.Minute));

            if (timeType == TimeType.HHMMSS)
            {
                sbTime.Append(GetDoubleDigitString(CurrentDate.Second));
            }

            return sbTime.ToString();
        }

        /// <summary>
        /// Appends ClaimsSettings.SeparatorChar the given number of times; a count of zero or below
        /// appends nothing.
        /// </summary>
        internal static void AddSeparatorMultipleTimes(ref StringBuilder sb, int times)
        {
            for (int iTimes = 0; iTimes < times; iTimes++)
            {
                sb.Append(ClaimsSettings.SeparatorChar);
            }
        }
        #region GetEncodedFileContent
        /// <summary>
        /// To write the segment data to a file, zip the file and convert the zip
        /// content to base64Encoding for the use of encoded data.
        /// </summary>
        /// <param name="strSegment">segment data to be written to the file.</param>
        /// <param name="ClientName">client folder name.</param>
        /// <param name="strEncoded">string variable contains encoded data.</param>
        public static void GetEncodedFileContent(string strSegment, string ClientName, ref string strEncoded)
        {
            // isError is set only when zipping throws; it then skips the read, so strEncoded comes
            // back empty.
            bool isError = false;
            string encodedData = string.Empty;
            FileStream fileStream = null;
            FileInfo fileInfo = null;
            Byte[] rawData = null;
            String encodedString = string.Empty;
            StringBuilder sbAxZipFile = new StringBuilder();
            StringBuilder sbDate = new StringBuilder();

            DateTime dtTime = DateTime.Now;

            // Name parts are not zero-padded, so month 3, day 7 and hour 9 appear as "_3_7_9"
            // rather than in the two-digit form GetDateString builds. Two calls in the same second
            // produce the same name.
            sbAxZipFile.Append("EDIClaimBatchFile").Append("_").Append(dtTime.Year).Append("_").Append(dtTime.Month).Append("_").Append(dtTime.Day).Append("_").
            Append(dtTime.TimeOfDay.Hours).Append("_").Append(dtTime.TimeOfDay.Minutes).Append("_").Append(dtTime.TimeOfDay.Seconds);

            string ZipFileName = sbAxZipFile.ToString();

            sbDate.Append(dtTime.Year).Append("_").Append(dtTime.Month).Append("_").Append(dtTime.Day);

            // The zip and the text copy go to separate per-client folders, each grouped by a day
            // subfolder. The folders are created first because FileStream does not create missing
            // directories.
            string strZipPath = "C:/JallalorClaimSubmission/Ixtavio/REQUEST/" + ClientName + "/ZIPFILES/" + sbDate.ToString();
            string strTxtPath = "C:/JallalorClaimSubmission/Ixtavio/REQUEST/" + ClientName + "/FILES/" + sbDate.ToString();
            if (!Directory.Exists(strZipPath))
                Directory.CreateDirectory(strZipPath);
            if (!Directory.Exists(strTxtPath))
                Directory.CreateDirectory(strTxtPath);

            // Both files share the timestamp name and differ only by extension.
            strZipPath = strZipPath + "/" + ZipFileName + ".zip";
            strTxtPath = strTxtPath + "/" + ZipFileName + ".txt";

            FileStream axFile = null;
            // Creating the text file sits outside any try, so a path or IO failure here reaches
            // the caller instead of giving an empty result. FileMode.Create overwrites a file with
            // the same name.
            axFile = new FileStream(strTxtPath, FileMode.Create);
            StreamWriter axWriter = new StreamWriter(axFile);
            // WriteLine(Environment.NewLine) emits two line breaks ahead of the segment. Closing
            // the writer flushes and closes axFile, which must happen before ZipFile reads the
            // file.
            axWriter.WriteLine(Environment.NewLine);
            axWriter.WriteLine(strSegment);
            axWriter.Close();

            try
            {
                using (ZipFile zipF = new ZipFile(strZipPath))
                {
                    // An empty directory name puts the entry at the root of the archive under its
                    // bare file name rather than its disk path.
                    zipF.AddFile(strTxtPath, string.Empty);
                    zipF.Save();
                }
            }
            catch
            {
                isError = true;
            }



            // Reads the whole saved archive into memory and converts it to Base64. Any read
            // failure is swallowed and leaves encodedData empty, while the finally block still
            // closes the stream.
            if (!(isError))
            {
                try
                {
                    fileInfo = new FileInfo(strZipPath);
                    rawData = new Byte[fileInfo.Length];
                    fileStream = fileInfo.OpenRead();
                    fileStream.Read(rawData, 0, (int)fileInfo.Length);
                    encodedString = Convert.ToBase64String(rawData);
                    encodedData = encodedString;
                    
                }
                catch
                {

                }
                finally
                {
                    if (fileStream != null)
                    {
                        fileStream.Close();
                    }
                }
            }
            
            // The caller receives the Base64 of the zip on success, or an empty string when
            // zipping or reading threw.
            strEncoded = encodedData;            
        }
        #endregion
        /// <summary>
        /// Takes a Base64 zip of response files and writes it to a dated folder. It then extracts
        /// each entry, records its text, deletes the extracted copy and saves all records in one
        /// DAL call. Any exception, including bad Base64 or a failed save, is logged through
        /// DAL.Claim.HandleException and not rethrown, so the caller gets no failure signal.
        /// </summary>
        public static void StoreReadResponses(string str)
        {
            try
            {
                FileStream fs = null;
                // Reset here so the batch saved at the end holds only this call's entries.
                claimResponses = new List<ClaimInfo>();
                Byte[] bytes;
                ClaimInfo claimInfoData = new ClaimInfo();
                DAL.Claim objclaim = new DAL.Claim();
                    bytes = Convert.FromBase64String(str);
                    StringBuilder sbZipFileName = new StringBuilder();
                    StringBuilder sbDate = new StringBuilder();
                    DateTime dtTime = DateTime.Now;

                    sbZipFileName.Append("EDIClaimResponse").Append("_").
                        Append(dtTime.Year).Append("_").
                        Append(dtTime.Month).Append("_").
                        Append(dtTime.Day).Append("_").
                        Append(dtTime.TimeOfDay.Hours).Append("_").
                        Append(dtTime.TimeOfDay.Minutes).Append("_").
                        Append(dtTime.TimeOfDay.Seconds);

                    sbDate.Append(dtTime.Year).Append("_").
                           Append(dtTime.Month).Append("_").
                           Append(dtTime.Day);

                    // The received archive is kept on disk under a day folder with a timestamp
                    // name, and entries are unpacked into a separate day folder.
                    string strZipPath = "C:/JallalorClaimSubmission/Ixtavio/RESPONSE/ZIPFILES/" + "/" + sbDate.ToString();

                    if (!Directory.Exists(strZipPath))
                        Directory.CreateDirectory(strZipPath);
                    strZipPath = strZipPath + "/" + sbZipFileName.ToString() + ".zip";

                    string extractPath = @"";
                    extractPath = "C:/JallalorClaimSubmission/Ixtavio/RESPONSE/UNZIPFILES/" + "/" + sbDate.ToString();
                    if (!Directory.Exists(extractPath))
                        Directory.CreateDirectory(extractPath);


                    // FileMode.Create with FileShare.None replaces an archive of the same name.
                    // The stream is closed before ZipFile.Read opens the path.
                    fs = new FileStream
                                (strZipPath, FileMode.Create, FileAccess.Write, FileShare.None);
                    fs.Write(bytes, 0, bytes.Length);                

                    fs.Close();

                    // Entry names come from inside the archive, which is why each one passes the
                    // folder check below before anything is written.
                    using (ZipFile zip = Ionic.Zip.ZipFile.Read(strZipPath))
                    {
                        foreach (ZipEntry zEntry in zip)
                        {

                            // Skips directory entries and any entry whose name would resolve
                            // outside extractPath, such as one starting with "../". Skipped
                            // entries never reach the disk or the saved batch.
                            if (!zEntry.IsDirectory && IsInsideFolder(extractPath, zEntry.FileName))
                            {
                                // OverwriteSilently replaces a file left by an earlier response
                                // with the same entry name.
                                zEntry.Extract(extractPath, ExtractExistingFileAction.OverwriteSilently);

                                // Extract recreates the entry's subfolders under extractPath, so
                                // the same relative name locates the written file.
                                FileStream fsFile = new FileStream(extractPath + "/" + zEntry.FileName, FileMode.Open, FileAccess.Read);
                                StreamReader readData = new StreamReader(fsFile);


                                // ReadToEnd consumes the whole stream, so this loop runs at most
                                // once per entry. An empty file ends the stream at once and adds
                                // no ClaimInfo.
                                while (!readData.EndOfStream)
                                {

                                    claimInfoData = new ClaimInfo(); string fileValue = readData.ReadToEnd();

                                    // Only the part after the last "/" is kept, so "out/a.txt" is
                                    // stored as "a.txt". Split returns at least one element, so
                                    // one of the two branches sets File_Name.
                                    var fileSplit = zEntry.FileName.Split(new string[] { "/" }, StringSplitOptions.None);
                                    if (fileSplit.Length == 1)
                                    {
                                        claimInfoData.File_Name = fileSplit[0];
                                    }
                                    else if (fileSplit.Length > 1)
                                    {
                                        claimInfoData.File_Name = fileSplit[fileSplit.Length - 1];
                                    }

                                    claimInfoData.Emdeon_Response = fileValue;
                                    claimInfoData.ReceivedBy = "Ixtavio";
                                    claimInfoData.CHouse = "EMDEON";
                                    claimResponses.Add(claimInfoData);

                                }

                                fsFile.Close();

                                // The extracted copy is removed once read; the saved archive stays
                                // on disk.
                                File.Delete(extractPath + "/" + zEntry.FileName);

                            }

                        }//for all files within directory ends here(CLAIMS).

                        // Called once after all entries, even when the list is empty, while the
                        // archive is still open.
                        objclaim.SaveGetFileResponseDetails(claimResponses);
                    }



            }
            catch (Exception ex)
            {
                DAL.Claim.HandleException("Emdeon GetFiles(StoreReadResponses", ex, "Error", @"Ixtavio Website", "", true);
            }

        }

        /// <summary>
        /// To store claim response as a file for data maintance purpose
        /// </summary>
        /// <param name="str">response content</param>
        /// <param name="isLocal">whether the local folder is used</param>
        /// <param name="isZip">whether the response is zipped</param>
        public  static void WriteToFile(string str, bool isLocal, bool isZip)
        {
            FileStream fs = null;
            claimResponses = new List<ClaimInfo>();
            Byte[] bytes;
            // The text-file name is computed with isZip false, so filePath names the next numbered
            // .txt in whichever folder isLocal picks.
            string fileName = GetFileName(isLocal,false);
            ClaimInfo claimInfoData = new ClaimInfo();
            DAL.Claim objclaim = new DAL.Claim();
            string filePath = "";
            if (isLocal)
            {
                filePath = "D:/JallalorSourceCode/Ixtavio/hl7/local/" + fileName;
            }
            else
            {
                filePath = "D:/JallalorSourceCode/Ixtavio/hl7/prod/" + fileName;
            }

            // When that text file already exists, str is appended as plain text. Otherwise isZip
            // decides whether str is decoded as Base64 of a zip archive or written as text to a
            // new file, so the same flag treats str differently in the two branches.
            if (File.Exists(filePath))
            {
                fs = new FileStream(filePath, FileMode.Append);

                if (isZip)
                {
                    StreamWriter writer = new StreamWriter(fs);
                    writer.WriteLine(Environment.NewLine);
                    writer.WriteLine(str);
                    writer.Close();

                    // GetFileName returns a bare name, so Save writes the archive relative to the
                    // process's current directory, not next to filePath. Inside the archive the
                    // text file sits under a folder named "file".
                    String OutputFileName = GetFileName(isLocal, isZip); 
                    string[] filenames = { filePath };
                    using (ZipFile zipFile = new ZipFile())
                    {        
                        zipFile.AddFiles(filenames, "file");
                        zipFile.Save(OutputFileName);
                    }

                }
                else
                {
                    StreamWriter writer = new StreamWriter(fs);
                    writer.WriteLine(Environment.NewLine);
                    writer.WriteLine(str);
                    writer.Close();
                }

            }
            else {

                // Follows the same decode, save and extract steps as StoreReadResponses, but with
                // backslash paths, no deletion of extracted files and no exception handling, so
                // errors reach the caller.
                if (isZip)
                {
                    bytes = Convert.FromBase64String(str);
                    StringBuilder sbZipFileName = new StringBuilder();
                    StringBuilder sbDate = new StringBuilder();
                    DateTime dtTime = DateTime.Now;

                    sbZipFileName.Append("EDIClaimResponse").Append("_").
                        Append(dtTime.Year).Append("_").
                        Append(dtTime.Month).Append("_").
                        Append(dtTime.Day).Append("_").
                        Append(dtTime.TimeOfDay.Hours).Append("_").
                        Append(dtTime.TimeOfDay.Minutes).Append("_").
                        Append(dtTime.TimeOfDay.Seconds);

                    sbDate.Append(dtTime.Year).Append("_").
                           Append(dtTime.Month).Append("_").
                           Append(dtTime.Day);

                    string strZipPath = @"C:\JallalorClaimSubmission\Ixtavio\RESPONSE\ZIPFILES\" + @"\" + sbDate.ToString();

                    if (!Directory.Exists(strZipPath))
                        Directory.CreateDirectory(strZipPath);
                    strZipPath = strZipPath + @"\" + sbZipFileName.ToString() + ".zip";

                    String outputFileName;
                     outputFileName = GetFileName(isLocal, isZip);

                    string extractPath = @"";
                    extractPath = @"C:\JallalorClaimSubmission\Ixtavio\RESPONSE\UNZIPFILES\" + @"\" + sbDate.ToString();
                    if (!Directory.Exists(extractPath))
                        Directory.CreateDirectory(extractPath);


                    fs = new FileStream
                                (strZipPath, FileMode.Create, FileAccess.Write, FileShare.None);
                    fs.Write(bytes, 0, bytes.Length);
                                   
                    fs.Close();

                    using (ZipFile zip = Ionic.Zip.ZipFile.Read(strZipPath))
                    {
                        foreach (ZipEntry zEntry in zip)
                        {

                            if (!zEntry.IsDirectory && IsInsideFolder(extractPath, zEntry.FileName))
                            {
                                zEntry.Extract(extractPath, ExtractExistingFileAction.OverwriteSilently);

                                FileStream fsFile = new FileStream(extractPath + "\\" + zEntry.FileName, FileMode.Open, FileAccess.Read);
                                StreamReader readData = new StreamReader(fsFile);


                                while (!readData.EndOfStream)
                                {
                                   
                                    claimInfoData = new ClaimInfo();
                                    string fileValue = readData.ReadToEnd();

                                    var fileSplit = zEntry.FileName.Split(new string[] { "/" }, StringSplitOptions.None);
                                    if (fileSplit.Length == 1)
                                    {
                                        claimInfoData.File_Name = fileSplit[0];
                                    }
                                    else if (fileSplit.Length > 1)
                                    {
                                        claimInfoData.File_Name = fileSplit[fileSplit.Length - 1];
                                    }

                                    claimInfoData.Emdeon_Response = fileValue;
                                    claimInfoData.ReceivedBy = "Ixtavio";
                                    claimInfoData.CHouse = "EMDEON";
                                    claimResponses.Add(claimInfoData);

                                }

                            }

                        }//for all files within directory ends here(CLAIMS).

                        // Saves the entries gathered in this call through the shared
                        // claimResponses list.
                        objclaim.SaveGetFileResponseDetails(claimResponses);
                    }


                }
                else
                {
                    // Runs only when no file exists at filePath, so FileMode.Create starts a fresh
                    // text file here.
                    fs = new FileStream(filePath, FileMode.Create);

                    StreamWriter writer = new StreamWriter(fs);
                    writer.WriteLine(Environment.NewLine);
                    writer.WriteLine(str);
                    writer.Close();
                }
            }

            // fs was already closed by its writer or by the earlier Close in every branch; a
            // second Close has no further effect.
            fs.Close();
            
        }

        /// <summary>
        /// Resolves both paths to absolute form and checks that the entry path starts with the
        /// base. The base gets exactly one trailing separator, so a sibling folder whose name
        /// merely starts with the base name does not match, and case is ignored. A rooted entry
        /// name makes Path.Combine return it unchanged, so it passes only if it really lies inside
        /// baseFolder.
        /// </summary>
        private static bool IsInsideFolder(string baseFolder, string entryName)
        {
            string basePath = Path.GetFullPath(baseFolder).TrimEnd(Path.DirectorySeparatorChar, Path.AltDirectorySeparatorChar) + Path.DirectorySeparatorChar;
            string fullPath = Path.GetFullPath(Path.Combine(baseFolder, entryName));
            return fullPath.StartsWith(basePath, StringComparison.OrdinalIgnoreCase);
        }

        /// <summary>
        /// Numbers the next file by counting the existing .zip or .txt files in the local or
        /// production folder. With three .txt files present, the result is "4-ClaimFile_" plus the
        /// unpadded year, month and day and ".txt". The count includes files from every day, and
        /// Directory.GetFiles throws if the folder is missing.
        /// </summary>
        private static string GetFileName(bool isLocal, bool isZip)
        {
            
            string[] files = null;
            if (isZip)
            {
                if (isLocal)
                {
                    files = Directory.GetFiles("D:/JallalorSourceCode/Ixtavio/hl7/local", "*.zip");
                }
                else
                {
                    files = Directory.GetFiles("D:/JallalorSourceCode/Ixtavio/hl7/prod", "*.zip");
                }
            }
            else
            {
                if (isLocal)
                {
                    files = Directory.GetFiles("D:/JallalorSourceCode/Ixtavio/hl7/local", "*.txt");
                }
                else
                {
                    files = Directory.GetFiles("D:/JallalorSourceCode/Ixtavio/hl7/prod", "*.txt");
                }
            }
            var filePrefix = (files.Length + 1).ToString() + "-ClaimFile";
            StringBuilder sb = new StringBuilder();
            DateTime dtTime = DateTime.Now;
            if (isZip)
            {
                sb.Append(filePrefix).Append("_").Append(dtTime.Year).Append("_").Append(dtTime.Month).Append("_").Append(dtTime.Day).Append(".zip");
            }
            else
            {
                sb.Append(filePrefix).Append("_").Append(dtTime.Year).Append("_").Append(dtTime.Month).Append("_").Append(dtTime.Day).Append(".txt");
            }
            return sb.ToString();

        }

        /// <summary>
        /// Returns the trimmed text after the last "/", so "A / B" gives "B". Text without a slash
        /// is returned trimmed whole, and null or empty input gives an empty string.
        /// </summary>
        public static string GetTaxonomyCode(string taxonomyStr)
        {
            string Code = "";
            if (string.IsNullOrEmpty(taxonomyStr))
            {
                return Code;
            }
            var valueArr = taxonomyStr.Split(new string[] { "/" }, StringSplitOptions.None);
            if (valueArr.Length > 0)
            {
                Code = valueArr[valueArr.Length - 1].Trim();
            }
            else {
                Code = taxonomyStr;
            }
            return Code.Trim();
        }

        /// <summary>
        /// Instance overload that reads a fixed zip path and returns its Base64. isError never
        /// changes here, so the read always runs; on failure the message goes to the console and an
        /// empty string is returned.
        /// </summary>
        private string GetEncodedFileContent()
        {
            bool isError = false;
            string encodedData = string.Empty;
            FileStream fileStream = null;
            FileInfo fileInfo = null;
            Byte[] rawData = null;
            string fileName = @"C:\test\testfile.zip";
            String encodedString = string.Empty;

            if (!(isError))
            {
                try
                {
                    fileInfo = new FileInfo(fileName);
                    rawData = new Byte[fileInfo.Length];
                    fileStream = fileInfo.OpenRead();
                    fileStream.Read(rawData, 0, (int)fileInfo.Length);
                    encodedString = Convert.ToBase64String(rawData);
                    encodedData = encodedString;
                }
                catch (Exception err)
                {
                    Console.WriteLine("Error preparing file");
                    Console.WriteLine(err.Message);
                }
                finally
                {
                    if (fileStream != null)
                    {
                        fileStream.Close();
                    }
                }
            }
            return encodedData;
        }

        #endregion
    }
}
