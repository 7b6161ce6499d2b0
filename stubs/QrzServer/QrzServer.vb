' Stand-in for the QRZ XML callbook service, which can't be reached from here: an HTTP listener on
' 127.0.0.1, its port from the first argument, answering from Qrz_Data.xml beside it.
'   ?username=U;password=P      a session Key, or a Session Error for a wrong user or password
'   ?s=KEY;callsign=CALL        the Callsign, or a Session Error for an unknown key or call
Imports System.IO
Imports System.Net
Imports System.Text
Imports System.Xml.Linq

Module QrzServer

    Private ReadOnly X_Keys As New HashSet(Of String)
    Private X_Data As XElement

    Sub Main(ByVal args As String())
        X_Data = XElement.Load(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Qrz_Data.xml"))
        Dim X_Listener As New HttpListener()
        X_Listener.Prefixes.Add("http://127.0.0.1:" & args(0) & "/")
        X_Listener.Start()
        Console.WriteLine("QRZ stand-in listening on 127.0.0.1:" & args(0))
        Do
            Dim X_Ctx As HttpListenerContext = X_Listener.GetContext()
            Dim X_Bytes As Byte() = Encoding.UTF8.GetBytes(Answer(X_Ctx.Request.Url.Query).ToString())
            X_Ctx.Response.ContentType = "text/xml"
            X_Ctx.Response.OutputStream.Write(X_Bytes, 0, X_Bytes.Length)
            X_Ctx.Response.Close()
        Loop
    End Sub

    Function Answer(ByVal X_Query As String) As XElement
        Dim X_Par As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
        For Each X_Pair As String In Uri.UnescapeDataString(X_Query.TrimStart("?"c)).Split(";"c, "&"c)
            Dim X_Eq As Integer = X_Pair.IndexOf("="c)
            If X_Eq > 0 Then X_Par(X_Pair.Substring(0, X_Eq)) = X_Pair.Substring(X_Eq + 1)
        Next

        ' The Session element here carries only a Key or an Error. The QRZ service also sends
        ' fields such as GMTime and SubExp.
        Dim X_Session As New XElement("Session")
        Dim X_Reply As New XElement("QRZDatabase", New XAttribute("version", "1.34"), X_Session)
        Dim X_Value As String = Nothing

        If X_Par.TryGetValue("username", X_Value) Then
            If X_Value = CStr(X_Data.Attribute("user")) AndAlso X_Par.ContainsKey("password") AndAlso X_Par("password") = CStr(X_Data.Attribute("password")) Then
                Dim X_Key As String = Guid.NewGuid().ToString("N")
                ' Keys stay valid until the process ends, unlike QRZ session keys, which expire.
                X_Keys.Add(X_Key)
                X_Session.Add(New XElement("Key", X_Key))
            Else
                X_Session.Add(New XElement("Error", "Username/password incorrect"))
            End If
        ElseIf X_Par.TryGetValue("s", X_Value) AndAlso X_Keys.Contains(X_Value) Then
            X_Session.Add(New XElement("Key", X_Value))
            X_Par.TryGetValue("callsign", X_Value)
            Dim X_Call As XElement = X_Data.Elements("Callsign").FirstOrDefault(Function(c) String.Equals(CStr(c.Element("call")), X_Value, StringComparison.OrdinalIgnoreCase))
            If X_Call Is Nothing Then
                X_Session.Add(New XElement("Error", "Not found: " & X_Value))
            Else
                X_Reply.AddFirst(X_Call)
            End If
        Else
            X_Session.Add(New XElement("Error", "Session Timeout"))
        End If
        Return X_Reply
    End Function

End Module
