Imports System.Runtime.InteropServices
Imports Microsoft.Win32.SafeHandles


Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ' Data costituenti un archivio di data e numeri di estrazione


#Region " FUNZIONI Creane v. Beta "

#Region " Funzioni Lunghe "

    'GESTIONE AMBI X _> NUMERI IMPORTANTI -----  #######################################

    Public Sub AmbidaNumeriSpia(ByVal DtaEstr As String)

        Dim StrDaAmbi As String
        If RuoteArchivio.Count = 0 Then Exit Sub
        Dim TabEstr = 0
        Dim i As Integer = 0

        Dim MyArry() As String = {"BA", "CA", "FI", "GE", "MI", "NA", "PA", "RM", "TO", "VE", "RN"}

        LstBoxAmbi.Clear()   'tolgo i precedenti testi che sono elencati dentro
        For Each StrToTest As String In MyArry
            i = 0
            TabEstr = -1
            ' TabEstr ends at the last row matching both code and date; with no match it stays
            ' -1 and the code is skipped.
            For Each element As String In RuoteArchivio
                i = i + 1
                'definiamo la costanza o meno di una data nell'archivio

                If element = StrToTest And DtaEstr = DataArchivio.Item(i - 1) Then
                    'ho la certezza che in TabEstr è passata quella data di estrazione
                    TabEstr = i - 1
                End If
            Next
            If TabEstr = -1 Then Continue For
            'Con qella data .. questa ruota
            ' The pair list is cleared once before the codes, so when the sub ends it holds the pairs
            ' of every wheel.
            Dim NForUnaRuota(4) As Integer
            Dim Estrazione(4) As Integer

            Dim FlagCache As Integer

            Estrazione(0) = PrimoEstr(TabEstr)
            Estrazione(1) = SecondoEstr(TabEstr)
            Estrazione(2) = TerzoEstr(TabEstr)
            Estrazione(3) = QuartoEstr(TabEstr)
            Estrazione(4) = QuintoEstr(TabEstr)

            '----------------------ruote versione MULTIRUOTE----------------------
            For indice = 0 To TabEstr

                FlagCache = 0

                If RuoteArchivio.Item(indice) = "BA" Then FlagCache = FlagCache + 1
                If RuoteArchivio.Item(indice) = StrToTest Then    'verifico uno alla volta nome Ruote
                    'questo If include tutta la procedura che attiene le variazioni di una stessa ruota

                    NForUnaRuota(0) = PrimoEstr(indice)
                    NForUnaRuota(1) = SecondoEstr(indice)
                    NForUnaRuota(2) = TerzoEstr(indice)
                    NForUnaRuota(3) = QuartoEstr(indice)
                    NForUnaRuota(4) = QuintoEstr(indice)
                    Dim myFlagCache As Integer = 0
                    Dim j1 As Integer
                    ' Counts the numbers shared with the chosen draw: {5,17,22,70,81} against
                    ' {3,17,45,60,88} gives 1, which is enough to qualify the row.
                    For j1 = 0 To 4
                        For j2 = 0 To 4
                            If NForUnaRuota(j1) = Estrazione(j2) Then
                                myFlagCache = myFlagCache + 1
                            End If
                        Next
                    Next

                    If myFlagCache > 0 Then

                        'verifichiamo qui se si ripresenta indovunali stesse ruote precedenti all'estrazione
                        'note ( vale a dire per ora se vi sono ripetizioni della ruota in estrazioni successive)
                        Dim myFlagCache1 As Integer = 0
                        ' Scans rows strictly between this row and the chosen draw, stopping at
                        ' the first one on the same wheel; the chosen row itself adds no pairs.
                        For indice2 = indice + 1 To TabEstr - 1
                            If RuoteArchivio.Item(indice2) = StrToTest Then    'verifico uno alla volta nome Ruote
                                NForUnaRuota(0) = PrimoEstr(indice2)
                                NForUnaRuota(1) = SecondoEstr(indice2)
                                NForUnaRuota(2) = TerzoEstr(indice2)
                                NForUnaRuota(3) = QuartoEstr(indice2)
                                NForUnaRuota(4) = QuintoEstr(indice2)
                                myFlagCache1 = myFlagCache1 + 1
                                VSort(NForUnaRuota, 5)
                                ' Ten pairs per row, one for each j3 < j4, each stored as " a b"
                                ' with a leading space.
                                For j3 = 0 To 3
                                    For j4 = (j3 + 1) To 4
                                        StrDaAmbi = ""
                                        StrDaAmbi = StrDaAmbi & " " & NForUnaRuota(j3) & " " & NForUnaRuota(j4)
                                        LstBoxAmbi.Add(StrDaAmbi)
                                    Next j4
                                Next j3
                            End If
                            If myFlagCache1 = 1 Then
                                Exit For
                            End If
                        Next
                    End If
                End If
            Next
        Next
    End Sub

    Private Sub BtnAmbiTutte_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAmbiTutte.Click
        Dim DtaEstr As String

        ' Passed unchanged and compared by exact string equality with DataArchivio, so it must use
        ' the archive's date format.
        DtaEstr = Me.TextBoxDataEstrazione.Text
        Call AmbidaNumeriSpia(DtaEstr)

    End Sub

#End Region
#End Region

End Class
