''' <summary>
''' Turns a shared folder's web address and a chosen layout into an HTML snippet for a blog, and
''' keeps it in the public Content field for whoever showed this form as a dialog. Button1's handler
''' checks the inputs, then builds one of two kinds of markup, chosen by CheckBox1. Checked gives an
''' iframe whose source is an embed page derived from the address. Unchecked gives a static div of
''' links and images that shows the folder name taken from the address. type1, type2 and type3 pick
''' the size, and the text and option handlers enable Button1 once an address and a layout are both
''' present.
''' </summary>
Class Form1
    ''' <summary>
    ''' Set only on Button1's success path, just after DialogResult becomes OK, so callers should
    ''' read it only when ShowDialog returns OK. Validation failures leave any earlier value
    ''' untouched.
    ''' </summary>
    Public Content As String

#Region "Cerrar formulario"

    ''' <summary>
    ''' Shows the about form modally, and the Using block disposes it once it closes.
    ''' </summary>
    Private Sub LinkLabel4_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel4.LinkClicked
        Using about As New Form2()
            about.ShowDialog()
        End Using
    End Sub

    ''' <summary>
    ''' Closes without setting DialogResult, so a caller that showed this form modally gets Cancel,
    ''' and Content is not meant to be read.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

#End Region

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

#Region "Insertar carpeta de SkyDrive"

    ''' <summary>
    ''' Runs three checks in order: non-empty address, a layout chosen, and "browse.aspx/" present
    ''' when the iframe is not used. Each failure shows a message and exits before DialogResult is
    ''' set, so the dialog stays open for correction.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        'Se comprueban error.
        If url.Text = "" Then
            MsgBox("Debes especificar la dirección web de la carpeta compartida a la que se va a crear el enlace")
            Exit Sub
        End If

        ' Any single checked option passes. Because these are tested with If/ElseIf below, type1
        ' wins over type2, and type2 over type3, if more than one is ever checked.
        If type1.Checked = False And type2.Checked = False And type3.Checked = False Then
            MsgBox("Debes seleccionar uno de los tres diseños que te proponemos para mostrar el enlace a la carpeta compartida de Windows Live SkyDrive en tu blog")
            Exit Sub
        End If

        ' Without the floating frame, the folder name is read from after "browse.aspx/" below.
        If CheckBox1.Checked = False And InStr(url.Text, "browse.aspx/", CompareMethod.Text) = 0 Then
            MsgBox("Para insertar el enlace sin marco flotante, la dirección web debe ser la de una carpeta compartida de Windows Live SkyDrive, con ""browse.aspx/"" en la dirección")
            Exit Sub
        End If

        ' Setting DialogResult closes the modal dialog once this handler returns. Content is
        ' assigned below, before that happens.
        Me.DialogResult = Windows.Forms.DialogResult.OK

        'Se obtiene la información para publicar.
        If CheckBox1.Checked = True Then
            'Flotante
            Dim content_url As String

            ' Each iframe design swaps "browse.aspx" for a different embed page,
            ' case-insensitively and at every occurrence (count -1). For example,
            ' ".../browse.aspx/Docs" becomes ".../embedrowdetail.aspx/Docs" here. This branch does
            ' not require "browse.aspx", so an address without it is used unchanged as the src.
            If type1.Checked = True Then
                'Diseño 1.
                content_url = url.Text
                content_url = Replace(content_url, "browse.aspx", "embedrowdetail.aspx", 1, -1, CompareMethod.Text)
                ' Design 1 is 240 by 66 pixels, the same size the div version of design 1 uses
                ' below, so both modes give the same footprint.
                Content = String.Format("<iframe scrolling=""no"" marginheight=""0"" marginwidth=""0"" frameborder=""0"" style=""width:240px;height:66px;margin:3px;padding:0;border:1px solid #dde5e9;background-color:#ffffff;"" src=""{0}""></iframe>", content_url)

            ElseIf type2.Checked = True Then
                'Diseño 2.
                content_url = url.Text
                content_url = Replace(content_url, "browse.aspx", "embedgrid.aspx", 1, -1, CompareMethod.Text)
                ' Design 2 is a 94 by 94 pixel square, matching the div version of design 2.
                Content = String.Format("<iframe scrolling=""no"" marginheight=""0"" marginwidth=""0"" frameborder=""0"" style=""width:94px;height:94px;margin:3px;padding:0;border:1px solid #dde5e9;background-color:#ffffff;"" src=""{0}""></iframe>", content_url)

            Else
                'Diseño 3.
                content_url = url.Text
                content_url = Replace(content_url, "browse.aspx", "embedrow.aspx", 1, -1, CompareMethod.Text)
                ' Design 3 is a 240 by 26 pixel strip, matching the div version of design 3.
                Content = String.Format("<iframe scrolling=""no"" marginheight=""0"" marginwidth=""0"" frameborder=""0"" style=""width:240px;height:26px;margin:3px;padding:0;border:1px solid #dde5e9;background-color:#ffffff;"" src=""{0}""></iframe>", content_url)

            End If

        Else
            'Div.
            Dim folder_name As String
            ' The div designs link to the address exactly as typed, not to an embed page, so only
            ' the folder name is derived from it.
            folder_name = url.Text
            ' Takes the first path segment after "browse.aspx/" as the folder name, matched
            ' case-insensitively. For example, ".../browse.aspx/Docs/Fotos" gives "Docs". An
            ' address without "browse.aspx/" was stopped above. An address ending right after
            ' "browse.aspx/" yields an empty name.
            folder_name = Split(folder_name, "browse.aspx/", -1, CompareMethod.Text)(1)
            ' Anything after the first "/" is dropped, so subfolder levels don't appear in the
            ' shown name. The segment is not decoded, so an encoded space such as "%20" is shown
            ' as typed.
            folder_name = Split(folder_name, "/", -1, CompareMethod.Text)(0)

            ' In all three div designs, {0} is the original address and {1} the folder name, each
            ' used more than once through String.Format. Designs 2 and 3 write the link targets as
            ' "{0}/", adding a trailing slash, but design 1 uses the address as is. Any literal
            ' brace added to these templates would have to be doubled, or String.Format would
            ' throw.
            If type1.Checked = True Then
                'Diseño 1.

                Content = String.Format("<div style=""border-right: #dde5e9 1px solid; padding-right: 0px; border-top:" & _
                    " #dde5e9 1px solid; padding-left: 0px; padding-bottom: 0px; margin: 3px; border-left: #dde5e9 1px" & _
                    " solid; width: 240px; padding-top: 0px; border-bottom: #dde5e9 1px solid; position: relative; he" & _
                    "ight: 66px; background-color: #ffffff"" frameborder=""0"" marginwidth=""0"" marginheight=""0""><span styl" & _
                    "e=""cursor: pointer""><a title="""" href=""{0}"" target=""_top""><img style=""border-right: 0px; border-" & _
                    "top: 0px; left: 0px; border-left: 0px; width: 240px; border-bottom: 0px; position: absolute; top:" & _
                    " 0px; height: 66px"" alt="""" src=""http://skydrive.live.com/images/ecRowDet_bg.png""> </a><a title=""""" & _
                    " href=""{0}"" target=""_top""><img style=""border-right: 0px; border-top: 0px; left: 5px; border-left: 0p" & _
                    "x; width: 54px; border-bottom: 0px; position: absolute; top: 6px; height: 54px"" alt="""" src=""http:" & _
                    "//sc.services.skydrive.live.com/images/icons/EmbedSmall/publicLibrary.png""></a> <a style=""text-dec" & _
                    "oration: none"" href=""{0}"" target=""_top""><span style=""font-size: 0.75em; left: 67px; overflow: hidd" & _
                    "en; width: 167px; color: #555555; margin-right: 5px; white-space: nowrap; position: absolute; top:" & _
                    " 21px; text-overflow: ellipsis; text-wrap: suppress""><span style=""display: block; visibility: hidd" & _
                    "en"">{1}</span> <span title="""" style=""display: block; font-size: 0.94em; cursor: pointer; line-height:" & _
                    " 1.18em; padding-top: 2px"">Folder</span> </span></a><a class=""skyd_embd_dlnk"" title="""" style=""font-s" & _
                    "ize: 0.75em; left: 67px; overflow: hidden; width: 167px; color: #0066a7; margin-right: 5px; white" & _
                    "-space: nowrap; position: absolute; top: 21px; text-overflow: ellipsis; text-wrap: suppress"" href=""" & _
                    "{0}"" target=""_top"">{1}</a> </span></div>", url.Text, folder_name)

            ElseIf type2.Checked = True Then
                'Diseño 2.

                Content = String.Format("<div style=""border-right: #dde5e9 1px solid; padding-right: 0px; border-top:" & _
                    " #dde5e9 1px solid; padding-left: 0px; padding-bottom: 0px; margin: 3px; border-left: #dde5e9 1px" & _
                    " solid; width: 94px; padding-top: 0px; border-bottom: #dde5e9 1px solid; position: relative; heigh" & _
                    "t: 94px; background-color: #ffffff"" frameborder=""0"" marginwidth=""0"" marginheight=""0""><span><table" & _
                    " style=""table-layout: fixed; width: 94px; cursor: pointer; height: 94px"" cellspacing=""0"" cellpaddi" & _
                    "ng=""0"" border=""0"" unselectable=""on""><tbody><tr><td valign=""center"" align=""middle""><a title="""" hr" & _
                    "ef=""{0}/"" target=""_top""><img style=""border-right: 0px; border-top: 0px; left: 0px; border-left: 0" & _
                    "px; width: 94px; border-bottom: 0px; position: absolute; top: 0px; height: 94px"" alt="""" src=""http://sky" & _
                    "drive.live.com/images/ecGrid_bg.png""><img style=""border-right: 0px; border-top: 0px; margin-left: " & _
                    "0px; border-left: 0px; width: 54px; border-bottom: 0px; position: relative; height: 54px"" alt="""" s" & _
                    "rc=""http://sc.services.skydrive.live.com/images/icons/EmbedSmall/publicLibrary.png""></a><a class=""s" & _
                    "kyd_embd_dlnk"" title="""" style=""display: block; font-size: 0.8em; overflow: hidden; width: 84px;" & _
                    " color: #0066a7; padding-top: 2px; font-family: verdana,arial,sans-serif; position: relative; heigh" & _
                    "t: 2.5em; word-wrap: break-word"" href=""{0}/"" target=""_top"">{1}</a> </td></tr></tbody></table></span" & _
                    "></div>", url.Text, folder_name)

            Else
                'Diseño 3.

                Content = String.Format("<div style=""border-right: #dde5e9 1px solid; padding-right: 0px; border-top:" & _
                    " #dde5e9 1px solid; padding-left: 0px; padding-bottom: 0px; margin: 3px; border-left: #dde5e9 1px" & _
                    " solid; width: 240px; padding-top: 0px; border-bottom: #dde5e9 1px solid; position: relative; heigh" & _
                    "t: 26px; background-color: #ffffff"" frameborder=""0"" marginwidth=""0"" marginheight=""0""><span style=" & _
                    """cursor: pointer""><table style=""table-layout: fixed; padding-right: 1px; padding-left: 1px; paddi" & _
                    "ng-bottom: 1px; padding-top: 1px"" cellspacing=""0"" cellpadding=""0"" border=""0"" unselectable=""on""><t" & _
                    "body><tr><td style=""width: 240px; height: 26px"" valign=""center""><a title="""" style=""z-index: 1""" & _
                    " href=""{0}/"" target=""_top""><img style=""border-right: 0px; border-top: 0px; left: 0px; border-le" & _
                    "ft: 0px; width: 240px; border-bottom: 0px; position: absolute; top: 0px; height: 26px"" alt="""" src=" & _
                    """http://skydrive.live.com/images/ecRow_bg.png""></a> <a class=""skyd_embd_dlnk"" title="""" style=""di" & _
                    "splay: block; font-size: 0.75em; z-index: 2; margin-left: 23px; overflow: hidden; width: 188px; col" & _
                    "or: #0066a7; white-space: nowrap; position: relative; text-overflow: ellipsis"" href=""{0}/"" target=" & _
                    """_top"">{1}</a> <a title="""" style=""z-index: 3; right: 3px; margin-bottom: -10px; bottom: 50%; position" & _
                    ": absolute"" href=""{0}/"" target=""_top""><img style=""border-right: 0px; border-top: 0px; border-le" & _
                    "ft: 0px; width: 20px; border-bottom: 0px; height: 20px"" alt="""" src=""http://skydrive.live.com/images" & _
                    "/ec_jewel.png""></a> <a title="""" style=""z-index: 2; left: 3px; margin-bottom: -8px; bottom: 50%; positi" & _
                    "on: absolute"" href=""{0}/"" target=""_top""><img style=""border-right: 0px; border-top: 0px; bord" & _
                    "er-left: 0px; width: 16px; border-bottom: 0px; height: 16px"" alt="""" src=""http://sc.services.skydr" & _
                    "ive.live.com/images/icons/Tiny/folder.png""></a></td></tr></tbody></table></span></div>", url.Text, folder_name)
            End If
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Process.Start hands the address to the shell, which opens it in the default browser.
    ''' </summary>
    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Process.Start("http://skydrive.live.com/")
    End Sub

    ''' <summary>
    ''' Only ever enables Button1 and never disables it, so clearing the address afterwards leaves
    ''' the button active. Button1_Click's own empty-address check still stops that case.
    ''' </summary>
    Private Sub url_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles url.TextChanged
        If type1.Checked = True Or type2.Checked = True Or type3.Checked = True Then
            Button1.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Mirrors url_TextChanged from the other side: whichever of the address or the layout is
    ''' filled in last enables Button1. This handler also fires when the option is unchecked, which
    ''' at worst re-enables an already enabled button.
    ''' </summary>
    Private Sub type1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles type1.CheckedChanged
        If url.Text <> "" Then
            Button1.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Same rule as type1_CheckedChanged, for the second layout.
    ''' </summary>
    Private Sub type2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles type2.CheckedChanged
        If url.Text <> "" Then
            Button1.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Same rule as type1_CheckedChanged, for the third layout.
    ''' </summary>
    Private Sub type3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles type3.CheckedChanged
        If url.Text <> "" Then
            Button1.Enabled = True
        End If
    End Sub


    ''' <summary>
    ''' Shows the help form modally and disposes it when the Using block ends.
    ''' </summary>
    Private Sub LinkLabel2_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        Using help As New Form3()
            help.ShowDialog()
        End Using
    End Sub
End Class
