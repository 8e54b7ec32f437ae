''' <summary>
''' About box: the add-in's title, description and version, and a button that closes it.
''' </summary>
Friend Class frmInfo
    Inherits System.Windows.Forms.Form

    Friend WithEvents lblTitle As New System.Windows.Forms.Label
    Friend WithEvents lblVersion As New System.Windows.Forms.Label
    Friend WithEvents OKButton As New System.Windows.Forms.Button

    Public Sub New()
        ' My.Application.Info names the program that hosts the add-in when it is a managed one; the
        ' about box shows the add-in's own assembly, as under SolidWorks.
        Dim info As New ApplicationServices.AssemblyInfo(GetType(frmInfo).Assembly)
        lblTitle.SetBounds(12, 12, 300, 20)
        lblTitle.Font = New System.Drawing.Font(lblTitle.Font, System.Drawing.FontStyle.Bold)
        lblTitle.Text = info.Title
        lblVersion.SetBounds(12, 40, 300, 40)
        lblVersion.Text = info.Description & vbCrLf & "Version " & info.Version.ToString
        OKButton.SetBounds(222, 90, 90, 26)
        OKButton.Text = "OK"
        OKButton.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Controls.AddRange(New System.Windows.Forms.Control() {lblTitle, lblVersion, OKButton})
        Me.AcceptButton = OKButton
        Me.ClientSize = New System.Drawing.Size(324, 128)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Info"
    End Sub

End Class
