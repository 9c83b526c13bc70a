' Lets the user view and edit each room's hardware mapping from the phong table, pick the serial
' port, export the grid to Excel and send the current time to the device. Load fills the grid from
' a query chosen by license flags, and the column order it sets is what the save handler reads
' back by index. Saving writes every row, stores the COM port, then reinitialises HW on that port
' before closing.
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Controls

Public Class frmMach

    Private Sub FrmMach_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' With hardware type 1 or 2, the bo_mach column is labelled as an LED position; other
        ' types that pass the check below label it as a master ID.
        If license.lic.phancung = 2 Or license.lic.phancung = 1 Then
            ' The makhoa column is only queried when this flag is set, so it becomes cell index 4.
            If license.tichhopkhoatu Then
                Dgv_mach.DataSource = db.filltb(" select ma_phong as [Mã phòng], ten_phong as [Tên phòng], bo_mach as [Vị trí LED], cong as [ID Slave], makhoa as [Mã khóa]  from phong ")
                lbltaomakhoa.Visible = True
            Else
                Dgv_mach.DataSource = db.filltb(" select ma_phong as [Mã phòng], ten_phong as [Tên phòng], bo_mach as [Vị trí LED], cong as [ID Slave] from phong ")
                lbltaomakhoa.Visible = False
            End If
            Dgv_mach.Columns(0).ReadOnly = True
        Else
            ' By VB precedence this reads (phancung <> 0) Or (tichhopkhoatu And loaikhoatu > 0);
            ' if it is false, the grid gets no data source.
            If Not license.lic.phancung = 0 Or license.tichhopkhoatu() And setting.loaikhoatu > 0 Then
                If license.tichhopkhoatu Then
                    Dgv_mach.DataSource = db.filltb(" select ma_phong as [Mã phòng], ten_phong as [Tên phòng], bo_mach as [ID Master], cong as [ID Slave], makhoa as [Mã khóa] from phong ")
                Else
                    Dgv_mach.DataSource = db.filltb(" select ma_phong as [Mã phòng], ten_phong as [Tên phòng], bo_mach as [ID Master], cong as [ID Slave] from phong ")
                End If
                Dgv_mach.Columns(0).ReadOnly = True
            End If
        End If

        cbcom.DataSource = System.IO.Ports.SerialPort.GetPortNames()
        cbcom.Text = setting.congCOM
        Cac_ham_dung_chung.dich(Me)
    End Sub


    Private Sub btnluu_Click(sender As Object, e As EventArgs) Handles btnluu.Click
        For i = 0 To Dgv_mach.Rows.Count - 1
            ' Arguments go in the order room ID (cell 0), slave ID (cell 3), bo_mach (cell 2),
            ' plus the key code (cell 4) when keys are included.
            If license.tichhopkhoatu Then
                phong.Update(strtoint(Dgv_mach.Rows(i).Cells(0).Value.ToString()), strtoint(Dgv_mach.Rows(i).Cells(3).Value.ToString()), strtoint(Dgv_mach.Rows(i).Cells(2).Value.ToString()), Dgv_mach.Rows(i).Cells(4).Value.ToString())
            Else
                phong.Update(strtoint(Dgv_mach.Rows(i).Cells(0).Value.ToString()), strtoint(Dgv_mach.Rows(i).Cells(3).Value.ToString()), strtoint(Dgv_mach.Rows(i).Cells(2).Value.ToString()))
            End If
        Next

        setting.congCOM = cbcom.Text
        ' An existing com.txt takes the port; otherwise it goes to setting 25.
        If System.IO.File.Exists(Application.StartupPath & "\com.txt") Then
            Dim f As New System.IO.StreamWriter(Application.StartupPath & "\com.txt")
            f.Write(setting.congCOM)
            f.Dispose()
        Else
            setting.Update_value1(25, setting.congCOM)
        End If
        HW.Init(setting.congCOM, setting.solanquet)
        Me.Close()

    End Sub

    Private Sub btnthoat_Click(sender As Object, e As EventArgs) Handles btnthoat.Click
        Me.Close()
    End Sub

    Private Sub Dgv_mach_DataError(sender As Object, e As DataGridViewDataErrorEventArgs) Handles Dgv_mach.DataError
        ' Reverts a rejected cell value instead of raising the grid's default error dialog.
        Dgv_mach.CancelEdit()
    End Sub

    Private Sub btnxuatexcel_Click(sender As Object, e As EventArgs) Handles btnxuatexcel.Click
        Dim tb As DataTable = TryCast(Dgv_mach.DataSource, DataTable)
        exportxls.export("machdien.xls", tb, {"Sơ đồ mạch điện", "", setting.tennhanghi, setting.diachinn, setting.sdt}, New Integer() {}, True, True, "")
    End Sub

    Private Sub btnsettime_Click(sender As Object, e As EventArgs) Handles btnsettime.Click
        ' The main form's clock is only updated when the device accepts the time.
        If HW.SETDateTime(Date.Now) Then
            frmMAIN.ngaygio = Date.Now
        End If
    End Sub

    Private Sub lbltaomakhoa_Click(sender As Object, e As EventArgs) Handles lbltaomakhoa.Click

    End Sub

    Private Sub Dgv_mach_KeyUp(sender As Object, e As KeyEventArgs) Handles Dgv_mach.KeyUp
        ' F9 copies the current cell's text down its column from the current row, replacing
        ' "$maphong" with each row's room ID, so "K$maphong" on room 101 becomes "K101".
        If e.KeyCode = Keys.F9 Then
            Dim curri As Integer = Dgv_mach.CurrentCell.RowIndex
            Dim currci As Integer = Dgv_mach.CurrentCell.ColumnIndex
            Dim content As String = Dgv_mach.CurrentCell.Value.ToString()
            For i = curri To Dgv_mach.RowCount - 1
                Dgv_mach.Rows(i).Cells(currci).Value = content.Replace("$maphong", Dgv_mach.Rows(i).Cells(0).Value.ToString())
            Next
        End If
    End Sub
End Class
