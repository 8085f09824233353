' The dialogs share one UI thread's forms, so the tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Plays the editor: calls Plugin.CreateContent, which shows the real Form1 modally, and drives the
''' dialog through its controls from a timer that ticks inside the modal loop.
''' </summary>
Public Class PluginTests

    Private Const Folder As String = "https://cid-1a2b.skydrive.live.com/browse.aspx/Docs/Fotos"
    Private failure As Exception

    ''' <summary>Runs action on the first open form with this title; on a failure, closes every form and keeps the exception.</summary>
    Private Sub WhenOpen(ByVal title As String, ByVal action As Action(Of Form))
        Dim timer As New Timer() With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   Dim found As Form = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.Text = title)
                                   If found Is Nothing Then Return
                                   timer.Dispose()
                                   Try
                                       action(found)
                                   Catch ex As Exception
                                       failure = ex
                                       For Each f As Form In Application.OpenForms.Cast(Of Form)().ToArray()
                                           f.Close()
                                       Next
                                   End Try
                               End Sub
        timer.Start()
    End Sub

    ''' <summary>Opens the dialog as the editor does, with action run on Form1, and gives back the result.</summary>
    Private Function Insert(ByVal action As Action(Of Form), ByRef content As String) As DialogResult
        WhenOpen("Insertar carpeta compartida de Windows Live SkyDrive", action)
        Insert = New SkyDrivePlugin.Plugin().CreateContent(Nothing, content)
        If failure IsNot Nothing Then Throw New Exception("Fallo dentro del diálogo", failure)
    End Function

    Private Shared Function Find(Of T As Control)(ByVal owner As Form, ByVal name As String) As T
        Return CType(owner.Controls.Find(name, True).Single(), T)
    End Function

    ''' <summary>Clicks Insert on Form1 and gives back the text of the message box that it opens, closing the box.</summary>
    Private Function ClickInsertForMessage(ByVal owner As Form) As String
        Dim message As String = Nothing
        ' The message box is modal too, titled with the plug-in's product name: read it and close it from another tick.
        WhenOpen(owner.ProductName, Sub(box)
                                        ' Mono's message box draws its text and keeps it in a private field.
                                        message = CStr(box.GetType().GetField("msgbox_text", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(box))
                                        box.Close()
                                    End Sub)
        Find(Of Button)(owner, "Button1").PerformClick()
        Return message
    End Function

    ''' <summary>Raises LinkClicked through the LinkLabel itself, so Form1's own handler runs.</summary>
    Private Shared Sub ClickLink(ByVal link As LinkLabel)
        GetType(LinkLabel).GetMethod("OnLinkClicked", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(link, New Object() {New LinkLabelLinkClickedEventArgs(link.Links(0))})
    End Sub

    <Fact>
    Public Sub ListingShowsMenuTextAndImage()
        Dim plugin As Type = GetType(SkyDrivePlugin.Plugin)
        Dim menu = CType(Attribute.GetCustomAttribute(plugin, GetType(WindowsLive.Writer.Api.InsertableContentSourceAttribute)), WindowsLive.Writer.Api.InsertableContentSourceAttribute)
        Dim info = CType(Attribute.GetCustomAttribute(plugin, GetType(WindowsLive.Writer.Api.WriterPluginAttribute)), WindowsLive.Writer.Api.WriterPluginAttribute)

        Assert.Equal("Carpeta", menu.MenuText)
        Assert.Equal("Insertar carpeta compartida de Windows Live SkyDrive", info.Name)
        Using image As New Drawing.Icon(plugin.Assembly.GetManifestResourceStream(plugin.Namespace & "." & info.ImagePath))
            Assert.True(image.Width > 0)
        End Using
    End Sub

    <Fact>
    Public Sub FloatingFrameRewritesAddressForEachLayout()
        Dim expected = {
            New With {.Layout = 1, .Page = "embedrowdetail.aspx", .Size = "width:240px;height:66px"},
            New With {.Layout = 2, .Page = "embedgrid.aspx", .Size = "width:94px;height:94px"},
            New With {.Layout = 3, .Page = "embedrow.aspx", .Size = "width:240px;height:26px"}}
        For Each expect In expected
            Dim content As String = Nothing
            Dim result = Insert(Sub(f)
                                    Find(Of TextBox)(f, "url").Text = Folder
                                    Find(Of RadioButton)(f, "type" & expect.Layout).Checked = True
                                    Find(Of Button)(f, "Button1").PerformClick()
                                End Sub, content)

            Assert.Equal(DialogResult.OK, result)
            Assert.StartsWith("<iframe ", content)
            Assert.Contains(expect.Size & ";", content)
            Assert.Contains("src=""" & Folder.Replace("browse.aspx", expect.Page) & """", content)
        Next
    End Sub

    <Fact>
    Public Sub PlainHtmlGivesDivWithAddressAndFolderName()
        Dim content As String = Nothing
        Dim result = Insert(Sub(f)
                                Find(Of TextBox)(f, "url").Text = Folder
                                Find(Of CheckBox)(f, "CheckBox1").Checked = False
                                Find(Of Button)(f, "Button1").PerformClick()
                            End Sub, content)

        Assert.Equal(DialogResult.OK, result)
        Assert.StartsWith("<div ", content)
        Assert.Contains("href=""" & Folder & """", content)
        Assert.Contains(">Docs</a>", content)

        ' An address with no "browse.aspx/" has no folder name: a message, and the dialog stays open.
        Dim message As String = Nothing
        Dim openAfterMessage As Boolean
        result = Insert(Sub(f)
                            Find(Of TextBox)(f, "url").Text = "https://skydrive.live.com/"
                            Find(Of CheckBox)(f, "CheckBox1").Checked = False
                            message = ClickInsertForMessage(f)
                            openAfterMessage = f.Visible AndAlso f.DialogResult = DialogResult.None
                            Find(Of Button)(f, "Button2").PerformClick()
                        End Sub, content)

        Assert.StartsWith("Para insertar el enlace sin marco flotante", message)
        Assert.True(openAfterMessage)
        Assert.Equal(DialogResult.Cancel, result)
    End Sub

    <Fact>
    Public Sub EmptiedAddressShowsMessageAndKeepsDialogOpen()
        Dim enabledBefore, enabledAfter, openAfterMessage As Boolean
        Dim message As String = Nothing
        Dim content As String = Nothing
        Dim result = Insert(Sub(f)
                                Dim insertButton = Find(Of Button)(f, "Button1")
                                enabledBefore = insertButton.Enabled
                                Find(Of TextBox)(f, "url").Text = Folder
                                enabledAfter = insertButton.Enabled
                                Find(Of TextBox)(f, "url").Text = ""
                                message = ClickInsertForMessage(f)
                                openAfterMessage = f.Visible AndAlso f.DialogResult = DialogResult.None
                                Find(Of Button)(f, "Button2").PerformClick()
                            End Sub, content)

        Assert.False(enabledBefore)
        Assert.True(enabledAfter)
        Assert.StartsWith("Debes especificar la dirección web", message)
        Assert.True(openAfterMessage)
        Assert.Equal(DialogResult.Cancel, result)
    End Sub

    <Fact>
    Public Sub CancelKeepsEditorContent()
        Dim content As String = "<p>ya escrito</p>"
        Dim result = Insert(Sub(f) Find(Of Button)(f, "Button2").PerformClick(), content)

        Assert.Equal(DialogResult.Cancel, result)
        Assert.Equal("<p>ya escrito</p>", content)
    End Sub

    ''' <summary>Clicks the link on Form1, closes the window it opens with its button, then cancels Form1.</summary>
    Private Sub AssertLinkOpens(ByVal linkName As String, ByVal title As String)
        Dim opened, closedByButton, form1StillOpen As Boolean
        Insert(Sub(f)
                   WhenOpen(title, Sub(window)
                                       opened = True
                                       Find(Of Button)(window, "Button1").PerformClick()
                                       closedByButton = Not window.Visible
                                       If Not closedByButton Then window.Close()
                                   End Sub)
                   ClickLink(Find(Of LinkLabel)(f, linkName))
                   form1StillOpen = f.Visible AndAlso Application.OpenForms.Cast(Of Form)().All(Function(o) o.Text <> title)
                   Find(Of Button)(f, "Button2").PerformClick()
               End Sub, Nothing)

        Assert.True(opened)
        Assert.True(closedByButton)
        Assert.True(form1StillOpen)
    End Sub

    <Fact>
    Public Sub AboutLinkOpensForm2()
        AssertLinkOpens("LinkLabel4", "Acerca de esta extensión")
    End Sub

    <Fact>
    Public Sub FloatingFrameHelpLinkOpensForm3()
        AssertLinkOpens("LinkLabel2", "¿Qué es esto?")
    End Sub

End Class
