Imports System.Text ' per stringbuilder.append tx.append: libreria system.text 
Imports System.IO '  per poter usare StreamWriter
Imports System.ComponentModel
Imports System.IO.Compression 'Per comprimere file
Imports System.Math ' x log10 <>
Imports System.Threading.Thread 'x metterre in attesa
Imports System.Text.RegularExpressions ' x scinfere import da tre quartine contenute in tre box
Imports System.Security.Permissions 'x Apri dell'e pagine web da vb
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Cbx3Sim As System.Windows.Forms.CheckBox
    Friend WithEvents NUDSim As System.Windows.Forms.NumericUpDown
    Friend WithEvents LblVn As System.Windows.Forms.Label
    Friend WithEvents LblRm As System.Windows.Forms.Label
    Friend WithEvents LblNa As System.Windows.Forms.Label
    Friend WithEvents LblGe As System.Windows.Forms.Label
    Friend WithEvents LblNz As System.Windows.Forms.Label
    Friend WithEvents LblTo As System.Windows.Forms.Label
    Friend WithEvents LblPa As System.Windows.Forms.Label
    Friend WithEvents LblMi As System.Windows.Forms.Label
    Friend WithEvents LblFi As System.Windows.Forms.Label
    Friend WithEvents LblBa As System.Windows.Forms.Label
    Friend WithEvents LblCa As System.Windows.Forms.Label
    Friend WithEvents CbxMetX As System.Windows.Forms.CheckBox
    Friend WithEvents Btn7e As System.Windows.Forms.Button
    Friend WithEvents LblMediaLoop As System.Windows.Forms.Label
    Friend WithEvents NupD_Cicli As System.Windows.Forms.NumericUpDown
    Friend WithEvents NupDnCinquine As System.Windows.Forms.NumericUpDown

    ''' <summary>
    ''' Both flags are Boolean and start as False.
    ''' </summary>
    Dim flag As Boolean
    Friend Cariche As Boolean
    ''' <summary>
    ''' NumEstrazArch starts at 0 and DataUltEstraz at Nothing, so an empty archive can be told
    ''' apart before any draw is read.
    ''' </summary>
    Public NumEstrazArch As Integer, DataUltEstraz As String
    ''' <summary>
    ''' Both fields are Short, so they hold only -32768 to 32767. A value past that range raises
    ''' OverflowException when checks are on.
    ''' </summary>
    Dim ColorePulsante As Short
    '------ SIMULAZIONI -----
    ''' <summary>
    ''' A StreamReader keeps its file open until Close or Dispose, and while it is open the file may
    ''' not be writable by other code.
    ''' </summary>
    Dim Reader As System.IO.StreamReader
    Friend EstrazioniContate As Integer


End Class
