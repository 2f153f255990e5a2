Public Class ucText
    Inherits System.Web.UI.UserControl

#Region " Web Form Designer Generated Code "

    'This call is required by the Web Form Designer.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()

    End Sub

    Private Sub Page_Init(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Init
        'CODEGEN: This method call is required by the Web Form Designer
        'Do not modify it using the code editor.
        InitializeComponent()
    End Sub

#End Region

    Private Sub Page_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
    ''' <summary>
    ''' Reading this recomputes the three result labels and returns them. Blank or non-numeric input
    ''' clears them and returns a message instead.
    ''' </summary>
    Public ReadOnly Property [Text]()
        Get
            lblDimension.Text = 16
            ' With dimension 16, energy 2 and length 3: Res1 = 35, Res2 = 22, Res3 = 4.
            Try
                lblRes1.Text = CDbl(lblDimension.Text) * CDbl(txtEnergy.Text) + CDbl(txtLength.Text)
                lblRes2.Text = CDbl(lblDimension.Text) + CDbl(txtEnergy.Text) * CDbl(txtLength.Text)
                lblRes3.Text = CDbl(lblDimension.Text) - CDbl(txtLength.Text) * 4
            Catch ex As InvalidCastException
                lblRes1.Text = ""
                lblRes2.Text = ""
                lblRes3.Text = ""
                Return "Energy and Length must be numbers"
            End Try
            Return lblRes1.Text & ", " & lblRes2.Text & ", " & lblRes3.Text
        End Get
    End Property

End Class
