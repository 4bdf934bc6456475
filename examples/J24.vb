''' <summary>
''' J24: login tokens (BL UserMaster) for a known user and for a user SetToken has not met before.
''' </summary>
Partial Module Program
    Sub J24()
        Dim show = Function(b As Boolean?) If(b.HasValue, b.Value.ToString(), "null")
        Dim ax = "AXJ24" & DateTime.Now.ToString("yyMMddHHmmssfff")
        Using db As New ERAReader.DAL.DataAccess.DBDataContext(ERAReader.DAL.DataAccess.DBDataContext.ConnectionString)
            db.tbl_User_Masters.InsertOnSubmit(New ERAReader.DAL.DataAccess.tbl_User_Master With {.VC_Code = ax, .VC_Login_ID = "known", .VC_First_Name = "Known", .B_Is_Active = True})
            db.SubmitChanges()
        End Using
        Dim um As New ERAReader.BL.UserMaster()
        For Each user In {"known", "unknown"}
            um.SetToken(ax, user, "tok-" & user)
            Console.WriteLine("{0} {1}: IsLogin(own token)={2} IsLogin(other token)={3} IsTokenActive={4}", ax, user,
                show(um.IsLogin(ax, user, "tok-" & user, True)), show(um.IsLogin(ax, user, "other", True)),
                show(um.IsTokenActive(ax, user, "tok-" & user)))
        Next
        Console.WriteLine("{0} nobody (no token set): IsLogin={1} IsTokenActive={2}", ax,
            show(um.IsLogin(ax, "nobody", "tok", True)), show(um.IsTokenActive(ax, "nobody", "tok")))
    End Sub
End Module
