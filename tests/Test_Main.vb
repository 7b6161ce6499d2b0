''' <summary>S1: the start (Frm_Main).</summary>
Public Class Test_Main

    <Fact>
    Public Sub Start_with_this_years_registration_reads_the_log_in_use_and_asks_nothing()
        Esegui(Sub()
                   Dim X_Regist_Shown As Boolean = False
                   ' The handler only records that the registration window opened; with a
                   ' registration for this year it must not.
                   Quando_Aperto(Of Frm_Regist)(Sub(f) X_Regist_Shown = True)
                   Avvia()
                   Assert.False(X_Regist_Shown)
                   Assert.Equal("IZ0AAA", X_Reg_User)
                   Assert.Equal("IZ0AAA", X_Call_Use)
                   ' The operator name is read from ELEN_LOG while the call in use comes from the
                   ' registration.
                   Assert.Equal("Paolo", Sql("Cota_Log", "SELECT OPER_LOG FROM ELEN_LOG").Rows(0)(0))
                   Assert.Equal("Log1.log", X_Log_Name_Use)
                   Assert.Equal(1, X_Log_Num_Use)
                   Assert.Equal(Anno, X_Year_Use)
                   Assert.Equal("MA", X_Cod_Use)
                   Assert.Equal(3, X_Pun_Cod_Use)
                   Assert.True(X_Log_Cart_Use)
                   ' Only the hour and minute of the UTC time are compared.
                   Assert.Equal(Date.UtcNow.ToString("HH:mm"), X_Time_Utc.Substring(0, 5))
               End Sub)
    End Sub

    <Fact>
    Public Sub Start_without_this_years_registration_shows_the_registration_first()
        Esegui(Sub()
                   ' A book entry for a new call is added and the log's call is changed, so the
                   ' registered user and the call in use differ.
                   Sql("Book_1", "INSERT INTO DIR_HUNT VALUES ('IK0BBB', 'Bruno', 'OM', 'Italy', 'JN61', 'b@example.org')")
                   Sql("Cota_Log", "UPDATE ELEN_LOG SET CALL_LOG = 'IK0LOG'")
                   Quando_Aperto(Of Frm_Regist)(Sub(f)
                                                   ' The call is typed in lower case and registered
                                                   ' inside the handler, which runs before the main
                                                   ' window finishes showing.
                                                   Digita(f.txt_Find, "ik0bbb" & vbCr)
                                                   f.Btn_Reg.PerformClick()
                                               End Sub)
                   Forms.Frm_Main.Show()
                   Assert.Equal("IK0BBB", X_Reg_User)
                   ' Registering writes the current year as the enabling year.
                   Assert.Equal(Anno, CInt(Sql("Cota_Log", "SELECT ABI_YEAR FROM TAB_REGI").Rows(0)(0)))
                   Assert.Equal("Log1.log", X_Log_Name_Use)
                   ' The call in use comes from the log, not from the new registration.
                   Assert.Equal("IK0LOG", X_Call_Use)
               End Sub)
    End Sub

End Class
