/*
 * Declares a disposable contract with the same shape as IRPA: two logging methods, a downloaded
 * check, recording downloads, unread file info as a DataSet, storing file contents and marking
 * files read. Unlike IRPA, its login details come back as a list.
 */
using System;
using System.Collections.Generic;
using System.Data;
using ERAReader.BO;
using JalteTix;

namespace ERAReader.DAL.Interfaces
{
    using PaySpan = global::ERAReader.BO.PaySpan;
    public interface IPaySpan : IDisposable
    {        
        void LogFunctionflow(string logmsg, string opteliLoginId);
        void LogErrorOrDebugg(string logmsg, string opteliLoginId, MessageType type);
        List<PaySpan> GetPaySpanLoginDetails();
        bool Is_PaySpanFile_Downloaded(PaySpan ObjPS);
        void InsertdownloadedpayspanfileInfo(PaySpan objPayspan);
        DataSet GetPaySpan_UnreadERA_FileInfo();
        void InsertToGetFile(List<PaySpan> lstobj);
        void UpdatePaySpanFileAsRead(PaySpan obj);
    }
}
