' Modal dialog that asks for the station callsign and builds the main window's title from it.
' InputCallsign shows the dialog and then always rebuilds the title through CreateTitle, whether
' or not OK was pressed.
Imports System.Text.RegularExpressions
Public Class SetCallsign

    Private myCallsignValue As String
    Private titleValue As String

    Public Property MyCallsign() As String
        Get
            Return Me.myCallsignValue
        End Get
        Set(ByVal Value As String)
            Me.myCallsignValue = Value
        End Set
    End Property

    Public Property Title() As String
        Get
            Return Me.titleValue
        End Get
        Set(ByVal Value As String)
            Me.titleValue = Value
        End Set
    End Property

    Public Sub InputCallsign()
        If ShowDialog() = Windows.Forms.DialogResult.OK Then
            myCallsignValue = TextBoxMyCallsign.Text
        End If
        Call CreateTitle()
    End Sub

    Public Sub CreateTitle()
        ' An empty string also equals Nothing in VB, so a blank callsign gives "xxxCC".
        If myCallsignValue = Nothing Then
            titleValue = "xxxCC"
        Else
            ' Narrows and uppercases the callsign, drops any "/" suffix, then greedily strips
            ' everything through the last digit: "ab1cd/2" becomes "CD", giving "CDCC - ab1cd/2".
            titleValue = Regex.Replace(StrConv(myCallsignValue, VbStrConv.Narrow, 0).ToUpper, "\/.*", "") '半角、大文字
            titleValue = Regex.Replace(titleValue, ".*[0-9]", "")
            titleValue = titleValue + "CC - " + myCallsignValue
        End If
        FormXxxCC.Text = titleValue
    End Sub

    Private Sub SetCallsign_Load(ByVal sender As System.Object, _
                               ByVal e As System.EventArgs) Handles MyBase.Load
        ' Prefills the box with the current callsign so reopening the dialog shows it for editing.
        TextBoxMyCallsign.Text = myCallsignValue
        TextBoxMyCallsign.Focus()
    End Sub

End Class
