' TODO skeleton
Public Class trn_puzzle
    Public ml As MLClass
    Public oDict As DictKanji
    Public cont As uc_pzl_cont
    Public cnt_init As Integer = 20
    Public right_answ As Integer = 5
    Public wrong_answ As Integer = 7
    Public thr_est As Integer = 15
    Public thr_alarm As Boolean
    Public dw1 As New DataView
    Public Function Init() As Boolean
        Return False
    End Function
    Public Sub getList()
    End Sub
    Public Sub setEstim(ByVal code As Integer, ByVal ok As Boolean)
    End Sub
    Public Sub SaveDictEst()
    End Sub
End Class
