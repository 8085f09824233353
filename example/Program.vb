' Does what the blog editor does with the plug-in, and no more: loads SkyDrivePlugin.dll from this
' program's folder, lists the plug-in by its attributes and calls CreateContent.
Module Program

    ''' <summary>
    ''' Windows Forms dialogs shown by CreateContent need a single-threaded apartment, which this
    ''' attribute gives the main thread.
    ''' </summary>
    <STAThread()> _
    Sub Main()
        ' The path is built from the program's base directory rather than the working directory,
        ' so the DLL is found wherever the program is started from.
        Dim plugin As System.Reflection.Assembly = System.Reflection.Assembly.LoadFrom(System.IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "SkyDrivePlugin.dll"))
        For Each source As Type In plugin.GetExportedTypes()
            Dim info As WindowsLive.Writer.Api.WriterPluginAttribute = CType(Attribute.GetCustomAttribute(source, GetType(WindowsLive.Writer.Api.WriterPluginAttribute)), WindowsLive.Writer.Api.WriterPluginAttribute)
            Dim menu As WindowsLive.Writer.Api.InsertableContentSourceAttribute = CType(Attribute.GetCustomAttribute(source, GetType(WindowsLive.Writer.Api.InsertableContentSourceAttribute)), WindowsLive.Writer.Api.InsertableContentSourceAttribute)
            ' Types lacking either attribute are skipped, since the editor would neither list them
            ' nor put them in its menu.
            If info Is Nothing OrElse menu Is Nothing Then Continue For

            Console.WriteLine("Menú: " & menu.MenuText)
            Console.WriteLine("Nombre: " & info.Name)
            Console.WriteLine("Descripción: " & info.Description)
            ' The resource name is the class's namespace, a dot, then ImagePath: namespace N with
            ' ImagePath x.ico gives N.x.ico.
            Using image As New System.Drawing.Icon(plugin.GetManifestResourceStream(source.Namespace & "." & info.ImagePath))
                Console.WriteLine("Imagen: " & info.ImagePath & ", " & image.Width & "x" & image.Height)
            End Using

            Dim content As String = ""
            ' Activator needs a public parameterless constructor. Nothing as the owner means the
            ' dialog has no owner window.
            Dim result As System.Windows.Forms.DialogResult = CType(Activator.CreateInstance(source), WindowsLive.Writer.Api.ContentSource).CreateContent(Nothing, content)
            Console.WriteLine("Resultado: " & result.ToString())
            ' Only OK inserts content. Any other result, Cancel included, leaves the post as it
            ' was.
            If result = System.Windows.Forms.DialogResult.OK Then
                Console.WriteLine(content)
            Else
                Console.WriteLine("No se inserta nada.")
            End If
        Next
    End Sub

End Module
