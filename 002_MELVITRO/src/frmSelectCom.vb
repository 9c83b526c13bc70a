' Lets the user pick a serial port from those reported on this machine, in one of two modes chosen
' by led before the form loads. In LED mode it edits MELVITRO.LED.comLED and only closes the form.
' Otherwise it sets congCOM, saves it, and calls HW.Close_Com then HW.Init with the new name.
Imports System.IO
Imports System.IO.Ports
Public Class frmSelectCom
    Public led As Boolean = False
    Private Sub frmSelectCom_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' The list comes from GetPortNames each time the form loads, so it can be empty.
        cbselectcom.DataSource = SerialPort.GetPortNames()
        Try
            ' Any exception while preselecting the saved LED port is swallowed, so the form still
            ' opens.
            If led Then
                cbselectcom.Text = MELVITRO.LED.comLED
            End If
        Catch ex As Exception

        End Try
        dich(Me)
    End Sub
    Private Sub btnthoat_Click(sender As System.Object, e As System.EventArgs) Handles btnthoat.Click
        If led Then
            Me.Close()
        Else
            End
        End If
    End Sub
    Private Sub btnluu_Click(sender As System.Object, e As System.EventArgs) Handles btnluu.Click
        If led Then
            Update_value2(33, cbselectcom.Text)
            MELVITRO.LED.comLED = cbselectcom.Text
            If File.Exists(Application.StartupPath + "\com.txt") Then
                Dim re As New StreamWriter(Application.StartupPath + "\com.txt")
                re.Write(congCOM)
                re.Dispose()
            Else
                Update_value1(25, congCOM)
            End If
            Me.Close()
        Else
            congCOM = cbselectcom.Text
            ' A com.txt file beside the executable is overwritten with the port name; without it
            ' the value goes to Update_value1 with key 25.
            If File.Exists(Application.StartupPath + "\com.txt") Then
                Dim re As New StreamWriter(Application.StartupPath + "\com.txt")
                re.Write(congCOM)
                re.Dispose()
            Else
                Update_value1(25, congCOM)
            End If
            ' Close_Com runs before Init so the connection is reopened under the newly chosen port
            ' name.
            HW.Close_Com()
            HW.Init(congCOM, solanquet)
            Me.Close()
        End If
    End Sub


    Private Sub lblcheckkey_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblcheckkey.LinkClicked
        MsgBox(check_license_internet())
        ' A new instance of this executable starts, but this process keeps running.
        System.Diagnostics.Process.Start(Application.ExecutablePath)
    End Sub
End Class
