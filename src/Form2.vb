Class Form2

    Private Sub Form2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Name, description and publisher as the editor lists them, from the attribute on Plugin.
        Dim info As WindowsLive.Writer.Api.WriterPluginAttribute = CType(Attribute.GetCustomAttribute(GetType(Plugin), GetType(WindowsLive.Writer.Api.WriterPluginAttribute)), WindowsLive.Writer.Api.WriterPluginAttribute)
        Label1.Text = info.Name
        Label2.Text = info.Description
        Label3.Text = info.PublisherUrl
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

End Class
