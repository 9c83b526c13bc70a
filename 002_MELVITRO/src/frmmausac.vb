''' <summary>
''' A form for editing 26 colours, arranged as 13 pairs of colour pickers. On load, each picker is
''' filled from a field of `setting` through `setcolor`. Saving turns each picker into an "#RRGGBB"
''' string and writes it through `Update_value1` (the odd-numbered picker of a pair) or
''' `Update_value2` (the even one), for rows 35 to 47. The form then shows a message and closes. The
''' `LabelX14` handler only refills the pickers with fixed values, so nothing is stored until the
''' save button runs.
''' </summary>
Public Class frmmausac
    Private Sub ColorPickerButton1_SelectedColorChanged(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Closing here skips `luumau`, so any colour changes made in the pickers are discarded.
    ''' </summary>
    Private Sub btnthoat_Click(sender As Object, e As EventArgs) Handles btnthoat.Click
        Me.Close()
    End Sub

    Private Sub frmmausac_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The pair order here must match `btnluu_Click`: picker n is saved to row 35 + (n-1)\2, so
        ' picker 13, loaded from `kst1`, goes to row 41.
        ColorPickerButton1.SelectedColor = setcolor(setting.cl01) : ColorPickerButton2.SelectedColor = setcolor(setting.cl02)
        ColorPickerButton3.SelectedColor = setcolor(setting.cl11) : ColorPickerButton4.SelectedColor = setcolor(setting.cl12)
        ColorPickerButton5.SelectedColor = setcolor(setting.cl31) : ColorPickerButton6.SelectedColor = setcolor(setting.cl32)
        ColorPickerButton7.SelectedColor = setcolor(setting.cl41) : ColorPickerButton8.SelectedColor = setcolor(setting.cl42)
        ColorPickerButton9.SelectedColor = setcolor(setting.cl51) : ColorPickerButton10.SelectedColor = setcolor(setting.cl52)
        ColorPickerButton11.SelectedColor = setcolor(setting.cl61) : ColorPickerButton12.SelectedColor = setcolor(setting.cl62)
        ColorPickerButton13.SelectedColor = setcolor(setting.kst1) : ColorPickerButton14.SelectedColor = setcolor(setting.kst2)
        ColorPickerButton15.SelectedColor = setcolor(setting.ht11) : ColorPickerButton16.SelectedColor = setcolor(setting.ht12)
        ColorPickerButton17.SelectedColor = setcolor(setting.ht21) : ColorPickerButton18.SelectedColor = setcolor(setting.ht22)
        ColorPickerButton19.SelectedColor = setcolor(setting.ht31) : ColorPickerButton20.SelectedColor = setcolor(setting.ht32)
        ColorPickerButton21.SelectedColor = setcolor(setting.ht41) : ColorPickerButton22.SelectedColor = setcolor(setting.ht42)
        ColorPickerButton23.SelectedColor = setcolor(setting.ht51) : ColorPickerButton24.SelectedColor = setcolor(setting.ht52)
        ColorPickerButton25.SelectedColor = setcolor(setting.ht71) : ColorPickerButton26.SelectedColor = setcolor(setting.ht72)
        dich(Me)
    End Sub
    ''' <summary>
    ''' Builds the string from R, G and B, each as two upper-case hex digits, and drops alpha. A
    ''' colour of R=8, G=111, B=32 becomes "#086F20". A `col` other than 1 or 2 matches no Case and
    ''' writes nothing.
    ''' </summary>
    Private Sub luumau(ByVal clr As DevComponents.DotNetBar.ColorPickerButton, ByVal row As Integer, ByVal col As Integer)
        Select Case col
            Case 1
                Update_value1(row, "#" & clr.SelectedColor.R.ToString("X2") & clr.SelectedColor.G.ToString("X2") & clr.SelectedColor.B.ToString("X2"))
            Case 2
                Update_value2(row, "#" & clr.SelectedColor.R.ToString("X2") & clr.SelectedColor.G.ToString("X2") & clr.SelectedColor.B.ToString("X2"))
        End Select
    End Sub
    ''' <summary>
    ''' Each row gets two writes, column 1 from the odd picker and column 2 from the even one. For
    ''' example, pickers 25 and 26 map to row 35 + 24\2 = 47.
    ''' </summary>
    Private Sub btnluu_Click(sender As Object, e As EventArgs) Handles btnluu.Click
        luumau(ColorPickerButton1, 35, 1) : luumau(ColorPickerButton2, 35, 2)
        luumau(ColorPickerButton3, 36, 1) : luumau(ColorPickerButton4, 36, 2)
        luumau(ColorPickerButton5, 37, 1) : luumau(ColorPickerButton6, 37, 2)
        luumau(ColorPickerButton7, 38, 1) : luumau(ColorPickerButton8, 38, 2)
        luumau(ColorPickerButton9, 39, 1) : luumau(ColorPickerButton10, 39, 2)
        luumau(ColorPickerButton11, 40, 1) : luumau(ColorPickerButton12, 40, 2)
        luumau(ColorPickerButton13, 41, 1) : luumau(ColorPickerButton14, 41, 2)
        luumau(ColorPickerButton15, 42, 1) : luumau(ColorPickerButton16, 42, 2)
        luumau(ColorPickerButton17, 43, 1) : luumau(ColorPickerButton18, 43, 2)
        luumau(ColorPickerButton19, 44, 1) : luumau(ColorPickerButton20, 44, 2)
        luumau(ColorPickerButton21, 45, 1) : luumau(ColorPickerButton22, 45, 2)
        luumau(ColorPickerButton23, 46, 1) : luumau(ColorPickerButton24, 46, 2)
        luumau(ColorPickerButton25, 47, 1) : luumau(ColorPickerButton26, 47, 2)
        ' The message is shown only after all 26 `luumau` calls have returned, and the form closes
        ' right after it.
        thongbao("Tùy chọn màu thành công")
        Me.Close()
    End Sub

    ''' <summary>
    ''' Both pickers of a pair get the same value, and pairs 7 to 13 all share one value. These
    ''' values are not stored until the save button is pressed.
    ''' </summary>
    Private Sub LabelX14_Click(sender As Object, e As EventArgs) Handles LabelX14.Click
        ColorPickerButton1.SelectedColor = setcolor("#086f20") : ColorPickerButton2.SelectedColor = setcolor("#086f20")
        ColorPickerButton3.SelectedColor = setcolor("#791309") : ColorPickerButton4.SelectedColor = setcolor("#791309")
        ColorPickerButton5.SelectedColor = setcolor("#848284") : ColorPickerButton6.SelectedColor = setcolor("#848284")
        ColorPickerButton7.SelectedColor = setcolor("#5d4192") : ColorPickerButton8.SelectedColor = setcolor("#5d4192")
        ColorPickerButton9.SelectedColor = setcolor("#212529") : ColorPickerButton10.SelectedColor = setcolor("#212529")
        ColorPickerButton11.SelectedColor = setcolor("#c39c24") : ColorPickerButton12.SelectedColor = setcolor("#c39c24")
        ColorPickerButton13.SelectedColor = setcolor("#791309") : ColorPickerButton14.SelectedColor = setcolor("#791309")
        ColorPickerButton15.SelectedColor = setcolor("#791309") : ColorPickerButton16.SelectedColor = setcolor("#791309")
        ColorPickerButton17.SelectedColor = setcolor("#791309") : ColorPickerButton18.SelectedColor = setcolor("#791309")
        ColorPickerButton19.SelectedColor = setcolor("#791309") : ColorPickerButton20.SelectedColor = setcolor("#791309")
        ColorPickerButton21.SelectedColor = setcolor("#791309") : ColorPickerButton22.SelectedColor = setcolor("#791309")
        ColorPickerButton23.SelectedColor = setcolor("#791309") : ColorPickerButton24.SelectedColor = setcolor("#791309")
        ColorPickerButton25.SelectedColor = setcolor("#791309") : ColorPickerButton26.SelectedColor = setcolor("#791309")
    End Sub
End Class
