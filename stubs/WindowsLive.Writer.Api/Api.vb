' Stand-in for the plug-in API of the desktop blog editor that loads this plug-in. The editor is a
' host program that no registry serves and that is not rebuilt here: this holds only what
' src/Plugin.vb uses, so that the plug-in builds and its example and tests can play the editor.

''' <summary>Base of a plug-in that inserts content into a post.</summary>
Public MustInherit Class ContentSource

    ''' <summary>The editor calls this from its Insert menu; on OK it puts newContent into the post.</summary>
    Public Overridable Function CreateContent(ByVal dialogOwner As System.Windows.Forms.IWin32Window, ByRef newContent As String) As System.Windows.Forms.DialogResult
        Return System.Windows.Forms.DialogResult.Cancel
    End Function

End Class

''' <summary>What the editor lists for a plug-in.</summary>
<AttributeUsage(AttributeTargets.Class)> _
Public NotInheritable Class WriterPluginAttribute
    Inherits Attribute

    Public Sub New(ByVal id As String, ByVal name As String)
        Me.Name = name
    End Sub

    Public ReadOnly Property Name As String
    Public Property Description As String
    ''' <summary>Name of an embedded resource beside the plug-in class's namespace.</summary>
    Public Property ImagePath As String
    Public Property HasEditableOptions As Boolean
    Public Property PublisherUrl As String

End Class

''' <summary>Puts the plug-in in the editor's Insert menu under its menu text.</summary>
<AttributeUsage(AttributeTargets.Class)> _
Public NotInheritable Class InsertableContentSourceAttribute
    Inherits Attribute

    Public Sub New(ByVal menuText As String)
        Me.MenuText = menuText
    End Sub

    Public ReadOnly Property MenuText As String

End Class
