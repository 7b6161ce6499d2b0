' Queries an XML call-lookup web service. Chiama_QRZ opens a session and stores the returned key,
' and Legge_Call_Q reuses that key to look up one call sign, so it must follow a successful
' Chiama_QRZ. Both methods load the reply into the shared QRZ_Data set and read it through
' QRZ_Field. They report failure through X_Err_Qrz and a localized message instead of throwing.
Imports System.Net
Imports System.Xml
Imports System.Data
Imports OM_Gen_Lang

Module Qrz
    Dim x_form_num As Integer
    ''' <summary>
    ''' Returns the named column as text, or an empty string when the inferred table lacks that
    ''' column, because elements absent from the reply produce no column.
    ''' </summary>
    Public Function QRZ_Field(ByRef dr As DataRow, ByVal field As String) As String

        If (dr.Table.Columns.Contains(field)) Then
            Return dr(field).ToString
        Else
            Return ""
        End If

    End Function

    Public Sub Chiama_QRZ(ByVal url As String)
        X_Err_Qrz = False
        Try
            QRZ_Data.Clear()
            X_Web_Client = New System.Net.WebClient()
            X_Strm = X_Web_Client.OpenRead(url)
            QRZ_Data.ReadXml(X_Strm, XmlReadMode.InferSchema)
            X_Strm.Close()

            ' A reply without a QRZDatabase element counts as an error. The message key is
            ' "String" plus 113 offset by X_Lang_Value; Trim drops the leading space that Str
            ' adds, so offset 0 gives "String113".
            If QRZ_Data.Tables.Contains("QRZDatabase") = False Then
                X_Err_Qrz = True
                X_Err_St_Qrz = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(113 + X_Lang_Value)))
                Exit Sub
            End If

            Dim dr As DataRow
            dr = QRZ_Data.Tables("QRZDatabase").Rows(0)

            dr = QRZ_Data.Tables("Session").Rows(0)

            Xml_Sess_Q = QRZ_Field(dr, "Key")
            Xml_Error_Q = QRZ_Field(dr, "Error")
            Xml_Mess_Q = QRZ_Field(dr, "Message")

            X_Qrz_Key = Xml_Sess_Q

            ' Any non-empty session key marks the service online.
            If Xml_Sess_Q.Length > 0 Then
                X_Qrz_is_Online = True
            Else
                X_Qrz_is_Online = False
            End If

        Catch ex As Exception
            If X_Strm IsNot Nothing Then X_Strm.Close()
            MessageBox.Show(ex.Message, "XML Error")
            X_Err_Qrz = True
            X_Err_St_Qrz = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(114 + X_Lang_Value)))
            Return

        End Try

    End Sub

    Public Sub Legge_Call_Q(X_Sc As String)

        ' Call signs shorter than three characters are ignored, and all shared results stay
        ' untouched.
        If X_Sc.Length < 3 Then Exit Sub

        Dim dr, dsn As DataRow

        Dim url As String = X_Q_Url & "?s=" & Xml_Sess_Q & ";callsign=" & X_Sc
        X_Err_Qrz = False
        Try

            QRZ_Data.Clear()
            X_Web_Client = New System.Net.WebClient()
            X_Strm = X_Web_Client.OpenRead(url)
            QRZ_Data.ReadXml(X_Strm, XmlReadMode.InferSchema)
            X_Strm.Close()

            If QRZ_Data.Tables.Contains("QRZDatabase") = False Then
                X_Err_Qrz = True
                X_Err_St_Qrz = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(137 + X_Lang_Value)))
                Exit Sub
            End If

            dsn = QRZ_Data.Tables("QRZDatabase").Rows(0)
            dsn = QRZ_Data.Tables("Session").Rows(0)

            ' A reply without a Callsign table makes this line throw, which leads to the Catch and
            ' error message 136.
            dr = QRZ_Data.Tables("Callsign").Rows(0)

            X_QH_Str(0) = QRZ_Field(dr, "name")
            X_QH_Str(1) = QRZ_Field(dr, "fname")
            X_QH_Str(2) = QRZ_Field(dr, "addr1")
            X_QH_Str(3) = QRZ_Field(dr, "addr2")
            X_QH_Str(4) = QRZ_Field(dr, "land")
            X_QH_Str(5) = QRZ_Field(dr, "zip")
            X_QH_Str(6) = QRZ_Field(dr, "grid")
            X_QH_Str(7) = QRZ_Field(dr, "country")
            X_QH_Str(8) = QRZ_Field(dr, "email")
            X_QH_Str(9) = QRZ_Field(dr, "eqsl")
            X_QH_Str(10) = QRZ_Field(dr, "mqsl")
            X_QH_Str(11) = QRZ_Field(dr, "cqzone")
            X_QH_Str(12) = QRZ_Field(dr, "ituzone")
            X_QH_Str(13) = QRZ_Field(dr, "county")
            X_QH_Str(14) = QRZ_Field(dr, "dxcc")

            ' Slot 20 joins the two address lines with a space.
            X_QH_Str(20) = X_QH_Str(2) & " " & X_QH_Str(3)

            X_Error = False

        Catch ex As Exception
            If X_Strm IsNot Nothing Then X_Strm.Close()
            X_Err_Qrz = True
            X_Err_St_Qrz = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(136 + X_Lang_Value)))
            Return

        End Try

    End Sub

End Module
