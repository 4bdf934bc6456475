/*
 * Declares the contract that RPA in this project implements, covering database logging, login
 * details, download checks and records, unread file info, stored contents and read marks. Without
 * global::, RPA here would resolve to the DAL class of the same name.
 */
using System;
using System.Data;
using JalteTix;
using ERAReader.BO;
using System.Collections.Generic;
using System.Data.OleDb;

namespace ERAReader.DAL.Interfaces
{
    public interface IRPA : IDisposable
    {
        void LogFunctionflow(string logmsg, string opteliLoginId);
        void LogErrorOrDebugg(string logmsg, string opteliLoginId, MessageType type);
        global::ERAReader.BO.RPA GetRPALoginDetails();
        bool Is_RPAFileDownloaded(global::ERAReader.BO.RPA obj);
        void InsertdownloadedRPAfileInfo(global::ERAReader.BO.RPA objRPA);
        DataSet GetRPA_UnreadERA_FileInfo();
        void InsertToGetFile(List<global::ERAReader.BO.RPA> lstobj);
        void UpdateRPAFileAsRead(global::ERAReader.BO.RPA obj);
    }
}
