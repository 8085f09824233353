''' <summary>
''' Registers a Writer plugin whose CreateContent shows Form1 modally and, on OK only, returns the
''' form's Content for insertion.
''' </summary>
<WindowsLive.Writer.Api.InsertableContentSource("Carpeta"), WindowsLive.Writer.Api.WriterPlugin("de2fd9bd-2651-4771-83a7-23885d99118e", "Insertar carpeta compartida de Windows Live SkyDrive", Description:="Inserta un enlace a una carpeta compartida de Windows Live SkyDrive", ImagePath:="sky.ico", HasEditableOptions:=False, PublisherUrl:="http://jalvifen.spaces.live.com")> _
Public Class Plugin
    Inherits WindowsLive.Writer.Api.ContentSource

    Public Overloads Overrides Function CreateContent(ByVal dialogOwner As System.Windows.Forms.IWin32Window, ByRef newContent As String) As System.Windows.Forms.DialogResult

        ' Using disposes the form only after Content has been read.
        Using f As Form1 = New Form1
            CreateContent = f.ShowDialog()
            ' Any non-OK result leaves newContent unchanged.
            If CreateContent = Windows.Forms.DialogResult.OK Then newContent = f.Content
        End Using


    End Function

End Class
