Module Mod_Strok

    ''' <summary>
    ''' Counts "/" in the call and splits on it, so "A/B/C" gives a count of 2 and three parts.
    ''' Without a slash, only X_Call_R(0) is set.
    ''' </summary>
    Sub Control_Strok(X_Sc As String)

        Dim X_Count As Integer = 0, f As String = "", ua As Integer, ub As Integer

        X_Stroke = False

        For ua = 0 To X_Sc.Length - 1
            f = X_Sc.Substring(ua, 1)
            If f = "/" Then
                X_Count = X_Count + 1
                X_Stroke = True
            End If
        Next

        If X_Stroke = True Then

            X_Stroke_Num = X_Count
            X_Call_R = Split(X_Sc, "/")

            For ub = 0 To UBound(X_Call_R)
            Next

        Else
            X_Stroke_Num = 0
            X_Call_R(0) = X_Sc

        End If

    End Sub

End Module
