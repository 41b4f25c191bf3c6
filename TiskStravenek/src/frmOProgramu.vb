''' <summary>
''' Fills the about form's version and program name boxes on load from the executing assembly's name
''' and version.
''' </summary>
Public Class frmOProgramu

    Private Sub frmOProgramu_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim currentVersion As String
        currentVersion = System.Reflection.Assembly.GetExecutingAssembly.GetName.Version.ToString
        Me.txtVersion.Text = currentVersion
        Me.txtProgramName.Text = System.Reflection.Assembly.GetExecutingAssembly.GetName.Name
    End Sub

End Class
