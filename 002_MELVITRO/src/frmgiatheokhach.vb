' A form for maintaining price-by-customer records, each tied to a customer price code and two
' room types, listed in a grid. On load, the two price combo boxes are bound to giakhach.filltb
' and the four room-type combo boxes to loaiphong.filltb, and then the grid is filled from
' giatheokhach.filltb. Saving calls giatheokhach.kiemtra to choose between updating and inserting,
' then reloads the grid. Clicking a row's first grid cell deletes that record. After the price
' dialog closes, both price combo boxes are rebound.
Option Compare Text
Imports System.Data.OleDb
Public Class frmgiatheokhach
    Private Sub frmgiathoidiem_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        cbbmagia.DataSource = giakhach.filltb
        cbbmagia.ValueMember = giakhach._magiakhach
        cbbmagia.DisplayMember = giakhach._tengiakhach

        cbbmaloaiphong1.DataSource = loaiphong.filltb
        cbbmaloaiphong1.DisplayMember = loaiphong._tenloaiphong
        cbbmaloaiphong1.ValueMember = loaiphong._maloaiphong
        cbbmaloaiphong2.DataSource = loaiphong.filltb
        cbbmaloaiphong2.DisplayMember = loaiphong._tenloaiphong
        cbbmaloaiphong2.ValueMember = loaiphong._maloaiphong

        cbmagiadgv.DataSource = giakhach.filltb
        cbmagiadgv.ValueMember = giakhach._magiakhach
        cbmagiadgv.DisplayMember = giakhach._tengiakhach

        cbbmaloaiphong1dgv.DataSource = loaiphong.filltb
        cbbmaloaiphong1dgv.DisplayMember = loaiphong._tenloaiphong
        cbbmaloaiphong1dgv.ValueMember = loaiphong._maloaiphong

        cbmaloaiphong2.DataSource = loaiphong.filltb
        cbmaloaiphong2.DisplayMember = loaiphong._tenloaiphong
        cbmaloaiphong2.ValueMember = loaiphong._maloaiphong
        loaddgv()
        dich(Me)
    End Sub

    Private Sub loaddgv()
        Dim tb As DataTable = giatheokhach.filltb
        ' Clearing first keeps a reload after saving from duplicating rows already shown.
        dgvloaiphong.Rows.Clear()
        If tb.Rows.Count > 0 Then
            For i As Integer = 0 To tb.Rows.Count - 1
                ' The blank first cell is the delete column handled in the click handler, and
                ' cells 1 and 2 receive the first two table fields, which Delete later uses as the
                ' key.
                dgvloaiphong.Rows.Add("", tb.Rows(i)(0), tb.Rows(i)(1), tb.Rows(i)(2))
            Next

        End If
    End Sub

    Private Sub btnthoat_Click(sender As Object, e As EventArgs) Handles btnthoat.Click
        Me.Close()
    End Sub

    Private Sub btnluu_Click(sender As Object, e As EventArgs) Handles btnluu.Click
        Try
            ' When kiemtra reports that the first room type and price code already exist together,
            ' the record is updated with the second room type; otherwise a new record is inserted.
            If giatheokhach.kiemtra(cbbmaloaiphong1.SelectedValue, cbbmagia.SelectedValue) = True Then
                giatheokhach.Update(cbbmaloaiphong1.SelectedValue, cbbmagia.SelectedValue, cbbmaloaiphong2.SelectedValue)
            Else
                giatheokhach.Insert(cbbmaloaiphong1.SelectedValue, cbbmagia.SelectedValue, cbbmaloaiphong2.SelectedValue)
            End If
            loaddgv()
        Catch ex As Exception
            ' A missing selection gets the fill-in message; any other failure shows its own message.
            If cbbmaloaiphong1.SelectedValue Is Nothing OrElse cbbmagia.SelectedValue Is Nothing OrElse cbbmaloaiphong2.SelectedValue Is Nothing Then
                MsgBox(dich("Vui lòng nhập đầy đủ thông tin"))
            Else
                MsgBox(ex.Message)
            End If
            Exit Sub
        End Try
    End Sub

    Private Sub dgvloaiphong_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvloaiphong.CellContentClick
        ' RowIndex of -1 is the header row, so header clicks are ignored.
        If e.ColumnIndex = 0 And e.RowIndex >= 0 Then
            giatheokhach.Delete(dgvloaiphong.CurrentRow.Cells(1).Value, dgvloaiphong.CurrentRow.Cells(2).Value)

            ' The row is removed from the grid directly, without reloading the whole table.
            dgvloaiphong.Rows.RemoveAt(e.RowIndex)
        End If
    End Sub

    Private Sub btnchonncc_Click(sender As Object, e As EventArgs) Handles btnchonncc.Click
        Dim form As New frmGiakhach
        form.ShowDialog()
        form.Dispose()
        ' Rebinding after the dialog closes lets price codes added there appear in both lists.
        cbbmagia.DataSource = giakhach.filltb
        cbbmagia.ValueMember = giakhach._magiakhach
        cbbmagia.DisplayMember = giakhach._tengiakhach

        cbmagiadgv.DataSource = giakhach.filltb
        cbmagiadgv.ValueMember = giakhach._magiakhach
        cbmagiadgv.DisplayMember = giakhach._tengiakhach

    End Sub
End Class
