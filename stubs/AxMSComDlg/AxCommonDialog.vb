' Stand-in for the common-dialog ActiveX control (AxMSComDlg.AxCommonDialog), which cannot be
' hosted here: it holds only the members that MP3Sorter calls and hands ShowOpen on to
' System.Windows.Forms.OpenFileDialog. It is a plain Component, not an AxHost.
Option Strict On

Imports System.Windows.Forms

Public Class AxCommonDialog
    Inherits System.ComponentModel.Component

    Public Property FileName As String = ""
    Public Property DialogTitle As String = ""
    Public Property CancelError As Boolean
    Public Property InitDir As String = ""
    Public Property Filter As String = ""

    ''' <summary>
    ''' Shows the Open dialog. OK puts the chosen file in FileName; Cancel leaves FileName as it
    ''' was, or raises an error when CancelError is set.
    ''' </summary>
    Public Sub ShowOpen()
        Using Dialog As New OpenFileDialog()
            Dialog.Title = DialogTitle
            Dialog.InitialDirectory = InitDir
            Dialog.Filter = Filter
            Dialog.FileName = FileName
            If Dialog.ShowDialog() = DialogResult.OK Then
                FileName = Dialog.FileName
            ElseIf CancelError Then
                Throw New System.Runtime.InteropServices.COMException("Cancel was selected.")
            End If
        End Using
    End Sub
End Class
