''' <summary>
''' Counts the slashes in a call sign. If there are any, X_Stroke becomes True, X_Stroke_Num holds
''' the count and X_Call_R holds the split parts. Otherwise the whole call goes into X_Call_R(0).
''' </summary>
Module Mod_Strok

    Sub Control_Strok(X_Sc As String)

        Dim X_Count As Integer = 0, X_Char As String = "", X_Ind As Integer

        X_Stroke = False

        For X_Ind = 0 To X_Sc.Length - 1
            X_Char = X_Sc.Substring(X_Ind, 1)
            If X_Char = "/" Then
                X_Count = X_Count + 1
                X_Stroke = True
            End If
        Next

        If X_Stroke = True Then

            X_Stroke_Num = X_Count
            X_Call_R = Split(X_Sc, "/")

        Else
            X_Stroke_Num = 0
            X_Call_R(0) = X_Sc

        End If

    End Sub

End Module
