Imports System.Runtime.CompilerServices

Namespace extension
    ''' <summary>
    ''' Extensions on String (Imports Melvitro.extension): "12".strtoint gives 12, text that is not
    ''' a whole number gives 0, as Cac_ham_dung_chung.strtoint.
    ''' </summary>
    Public Module chuoi_extension
        <Extension()>
        Public Function strtoint(ByVal str As String) As Integer
            Return Cac_ham_dung_chung.strtoint(str)
        End Function
    End Module
End Namespace
