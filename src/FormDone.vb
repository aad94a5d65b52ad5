''' <summary>
''' Shows the full path of the finished result file; callers must set ResultFileName before the form
''' loads, because Load resolves it through FileInfo.
''' </summary>
Public Class FormDone

    Private resultFileNameValue As String

    Public Property ResultFileName() As String
        Get
            Return Me.resultFileNameValue
        End Get
        Set(ByVal Value As String)
            Me.resultFileNameValue = Value
        End Set
    End Property

    Private Sub FormDone_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '結果ファイルのフルパスを表示
        LabelResultFileName.Text = New System.IO.FileInfo(resultFileNameValue).FullName
    End Sub

End Class
