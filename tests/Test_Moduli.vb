''' <summary>M1-M4: the module calls the jobs rest on.</summary>
Public Class Test_Moduli

    <Fact>
    Public Sub Save_Cabrillo_exports_an_activator_log_from_LOG_ATT()
        Esegui(Sub()
                   ' A log type of 1 makes the export read LOG_ATT and write the file ending in
                   ' _CA.
                   Sql("Cota_Log", "UPDATE ELEN_LOG SET LOG_COD_TIP = 1, LOG_CLASS_CODE = 'CW'")
                   Sql("Cota_Log", "INSERT INTO LOG_ATT (LOG_QSO_PROG, LOG_QSO_CALL, LOG_QSO_OPER, LOG_DATE, LOG_T_IN, LOG_BAND, LOG_MODE, LOG_NUM, LOG_QSO_POINT, " &
                       "LOG_CALL_USE, LOG_QSO_QRG, LOG_QSO_PROG_SEND, LOG_QSO_YEAR, LOG_QSO_RST_TX, LOG_QSO_RST_RX, LOG_QSO_JOLLY, LOG_QSO_ANN) " &
                       "VALUES (4, 'IK0HUN', 'Ugo', '03/02/2026', '09:05:30', '40m', 'CW', 1, 2, 'IZ0AAA', '7.030', 9, @p0, '599', '579', 'Y', 'N')", Anno)
                   Avvia()
                   Save_Cabrillo()
                   Dim X_Cab() As String = File.ReadAllLines(Path.Combine(Cartella, "Logs", "Log1_CA.cab"))
                   Assert.Equal(1, X_Log_Tipe)
                   Assert.Contains("CATEGORY-MODE: CW", X_Cab)
                   ' The frequency 7.030 becomes 7030, the date is reordered to year-month-day,
                   ' the time loses its colons, and the 2 points of a jolly contact are written as
                   ' 2J.
                   Assert.Contains("QSO: " & vbTab & "7030" & vbTab & "40m" & vbTab & "CW" & vbTab & "2026-02-03" & vbTab & "090530" & vbTab & "IZ0AAA" & vbTab & "599" & vbTab & "4" & vbTab & "IK0HUN" & vbTab & "579" & vbTab & "2J" & vbTab, X_Cab)
               End Sub)
    End Sub

    <Fact>
    Public Sub GreatCircleDistance_in_degrees_and_in_the_x24_form_in_km_and_miles()
        ' From longitude 0 to 90 on the equator is a quarter of the Earth's circumference, about
        ' 10007.5 km or 6218.4 miles with the miles flag.
        Assert.Equal(10007.5, GreatCircleDistance(0, 0, 0, 90, True, False), 1)
        Assert.Equal(6218.4, GreatCircleDistance(0, 0, 0, 90, True, True), 1)
        ' With the degrees flag off the same quarter circle is given as 3.75, since 90 divided by
        ' 24 is 3.75.
        Assert.Equal(10007.5, GreatCircleDistance(0, 0, 0, 3.75, False, False), 1)
        ' Identical points give zero distance.
        Assert.Equal(0, GreatCircleDistance(45, 9, 45, 9, True, False), 6)
        Assert.Equal(Math.PI / 2, ArcSin(1), 9)
    End Sub

    <Fact>
    Public Sub Control_Strok_counts_and_splits_the_slashes()
        ' Two slashes split the call into three parts, in order.
        Control_Strok("EA8/IK0AAA/P")
        Assert.True(X_Stroke)
        Assert.Equal(2, X_Stroke_Num)
        Assert.Equal({"EA8", "IK0AAA", "P"}, X_Call_R)
        ' A call without a slash leaves the whole call in the first element and a count of 0.
        Control_Strok("IK0AAA")
        Assert.False(X_Stroke)
        Assert.Equal(0, X_Stroke_Num)
        Assert.Equal("IK0AAA", X_Call_R(0))
    End Sub

    <Fact>
    Public Sub Carica_Punti_Gen_loads_the_points_of_the_code()
        Esegui(Sub()
                   ' Two rows share code 5; only the row with '0' supplies the values, so none of
                   ' the 9s of the '20m' row appear.
                   Sql("Cota_Log", "INSERT INTO TAB_POINT_GEN VALUES (5, '0', 10, 20, 30, 40, 50, 60, 11, 21, 31, 41, 51, 61)")
                   Sql("Cota_Log", "INSERT INTO TAB_POINT_GEN VALUES (5, '20m', 9, 9, 9, 9, 9, 9, 9, 9, 9, 9, 9, 9)")
                   X_Pun_Cod_Use = 5
                   Carica_Punti_Gen()
                   ' The first six numbers of the row fill X_Point_Att and the next six fill
                   ' X_Point_Hunt.
                   Assert.Equal({"10", "20", "30", "40", "50", "60"}, X_Point_Att)
                   Assert.Equal({"11", "21", "31", "41", "51", "61"}, X_Point_Hunt)
               End Sub)
    End Sub

End Class
