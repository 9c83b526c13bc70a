Option Compare Text
''' <summary>
''' Shift handovers (giao_ca). loaibaocao -1 lists the period; 0 lists handovers the receiver nv has
''' not settled yet, 1 those the giver nv has not settled (an empty nv means every employee).
''' </summary>
Public Class frmbaocaogiaoca
    Public loaibaocao As Integer = -1
    Public nv As String = ""

    Protected Overrides Sub batdau()
        If loaibaocao = 0 Or loaibaocao = 1 Then
            ' The open handovers do not depend on a period.
            dtp1.Enabled = False
            dtp2.Enabled = False
            cbbchonthoigian.Enabled = False
            btn_xem_Click(Me, EventArgs.Empty)
        Else
            MyBase.batdau()
        End If
    End Sub

    Protected Overrides Sub btn_xem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim dt As DataTable
        Select Case loaibaocao
            Case 0
                dt = giaoca.filltb_nhancatruoc(nv)
            Case 1
                dt = giaoca.filltb_giaocasau(nv)
            Case Else
                dt = giaoca.filltb(dtp1.Value, dtp2.Value)
        End Select
        dgv.DataSource = dt
        ' The period list calls the amount "Số tiền giao", the open lists "Số tiền".
        If dt.Columns.Contains("Số tiền giao") Then
            txtsotien.Value = tong(dt, "Số tiền giao")
        Else
            txtsotien.Value = tong(dt, "Số tiền")
        End If
        choncot(cbbcot, dgv, txttimkiem, True)
    End Sub

    Protected Overrides Sub btnxuatexcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Select Case loaibaocao
            Case 0
                xuatexcel("baocaogiaoca.xls", "Nhận ca trước chưa thanh khoản", {3, 4}, If(nv = "", "Tất cả nhân viên", "Nhân viên : " & nv))
            Case 1
                xuatexcel("baocaogiaoca.xls", "Giao ca sau chưa thanh khoản", {3, 4}, If(nv = "", "Tất cả nhân viên", "Nhân viên : " & nv))
            Case Else
                xuatexcel("baocaogiaoca.xls", "Báo cáo giao ca", {3, 4, 5, 6})
        End Select
    End Sub
End Class
