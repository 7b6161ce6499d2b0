' Loads the point values for the current point code from TAB_POINT_GEN, limited to CODE_BAND '0'.
' The PU_AT_* columns go into X_Point_Att and the PU_HU_* columns go into X_Point_Hunt, each in
' the order FO, CW, DIG, then the same three with the _J suffix.
Imports OM_Gen_Lang
Imports System.Data.SqlServerCe

Module Mod_Punti

    Dim X_Sqlp As String = ""
    Dim X_Con_Dbg As New SqlCeConnection("Data Source=|DataDirectory|\Cota_Log.sdf;Password=YOUR_DB_PASSWORD")
    Dim X_Cmd As SqlCeCommand

    Sub Carica_Punti_Gen()

        X_Sqlp = "SELECT * FROM TAB_POINT_GEN WHERE CODE_ATT = " & X_Pun_Cod_Use & " "
        X_Sqlp += "AND CODE_BAND = '0'"
        X_Cmd = New SqlCeCommand(X_Sqlp, X_Con_Dbg)

        If X_Con_Dbg.State = ConnectionState.Closed Then
            X_Con_Dbg.Open()
        End If

        Dim Rd As SqlCeDataReader = X_Cmd.ExecuteReader()

        ' When several rows match, the last row read wins. When none match, both arrays keep their
        ' earlier contents.
        While Rd.Read()

            X_Point_Att(0) = Rd("PU_AT_FO").ToString
            X_Point_Att(1) = Rd("PU_AT_CW").ToString
            X_Point_Att(2) = Rd("PU_AT_DIG").ToString

            X_Point_Att(3) = Rd("PU_AT_FO_J").ToString
            X_Point_Att(4) = Rd("PU_AT_CW_J").ToString
            X_Point_Att(5) = Rd("PU_AT_DIG_J").ToString

            X_Point_Hunt(0) = Rd("PU__HU_FO").ToString
            X_Point_Hunt(1) = Rd("PU_HU_CW").ToString
            X_Point_Hunt(2) = Rd("PU_HU_DIG").ToString
            X_Point_Hunt(3) = Rd("PU_HU_FO_J").ToString
            X_Point_Hunt(4) = Rd("PU_HU_CW_J").ToString
            X_Point_Hunt(5) = Rd("PU_HU_DIG_J").ToString

        End While
        Rd.Close()
        X_Con_Dbg.Close()

    End Sub

End Module
