' Checks whether adding NVet to the running totals stored at index ni keeps their rounded average
' strictly between Vetpd(ni) and Vetmd(ni), where NVet is weighted by a count taken from a fixed
' table.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Function FcontrParam(ByVal NVet As Integer, ByVal ni As Integer) As Boolean
        Dim SommCombPP As Integer
        Dim NjP As Integer
        Dim Media As Integer
        Dim nvetMA As Integer

        NjP = 0
        SommCombPP = 0
        ' Numbers not listed, such as 0 or 91, leave NjP at 0, so they add only to the sum.
        Select Case NVet
            Case 1, 6
                NjP = 1
            Case 2, 7, 11, 16, 61, 66
                NjP = 2
            Case 3, 8, 12, 17, 21, 26, 62, 67, 71, 76
                NjP = 3
            Case 4, 9, 13, 18, 22, 27, 31, 36, 63, 68, 72, 77, 81, 86
                NjP = 4
            Case 5, 14, 19, 23, 28, 32, 37, 41, 46, 64, 69, 73, 78, 82, 87
                NjP = 5
            Case 10, 15, 24, 29, 33, 38, 42, 47, 51, 56, 60, 65, 74, 79, 83, 88
                NjP = 6
            Case 20, 25, 34, 39, 43, 48, 52, 57, 70, 75, 84, 89
                NjP = 7
            Case 30, 35, 44, 49, 53, 58, 80, 85
                NjP = 8
            Case 40, 45, 54, 59, 90
                NjP = 9
            Case 50, 55
                NjP = 10
        End Select

        ''Qui inizia controllo di rientro nei parametri
        SommCombPP = VettComb2(ni) + VettComb3(ni) + NVet
        nvetMA = VNJ2(ni) + VNJ3(ni) + NjP
        ' CInt rounds halves to even, so 25/2 gives 12. A zero count makes CInt throw an
        ' OverflowException.
        Media = CInt((SommCombPP) / (nvetMA))

        ' Both bounds are exclusive, so a mean equal to either one returns False.
        If Media > Vetpd(ni) And Media < Vetmd(ni) Then
            FcontrParam = True
            Exit Function
        End If
        FcontrParam = False
    End Function

End Class
