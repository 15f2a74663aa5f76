' Holds public module-level references to form controls and string values so any code in the
' program can read or replace them; nothing is assigned here, so each starts as Nothing.
Imports System.Data.OleDb
Module mdlBpValues
    Public TFBRUTO As TextBox
    Public TFDPP As TextBox
    Public TFTARIF20 As CheckBox
    Public TFTARIF As Windows.Forms.TextBox
    Public TFPPH As TextBox
    Public TFKODEPAJAK As Windows.Forms.ComboBox
    Public TFNOMORBP As String
    Public FNOMORBP As String
    Public FKODEPAJAK As Windows.Forms.ComboBox
    Public A1NOMORBP As String
    Public A2NOMORBP As String
    Public SETAHUN As ComboBox
    Public SETAHUNA2 As ComboBox
    Public GLOBALPRINT As String
    Public PINDAH As String
End Module
