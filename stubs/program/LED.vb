' Stands in for the LED sign on a serial port (port in comLED, setting row 33). No serial I/O:
' the text sent to the sign is written to led.txt beside the program.
Module LED
    Public comLED As String = ""

    Public Sub viewLED(ByVal noidung As String)
        guiLED(noidung)
    End Sub

    ''' <summary>
    ''' Shows an amount to pay, grouped in thousands, followed by its currency.
    ''' </summary>
    Public Sub viewLED(ByVal sotien As Double, Optional ByVal loaitien As String = "")
        guiLED((Format(sotien, "#,##0") & " " & loaitien).Trim)
    End Sub

    Private Sub guiLED(ByVal noidung As String)
        Try
            IO.File.WriteAllText(IO.Path.Combine(Application.StartupPath, "led.txt"), noidung)
        Catch ex As Exception
        End Try
    End Sub
End Module
