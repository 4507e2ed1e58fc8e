' Stand-in for the commercial Telerik.Web.UI controls that the page uses (no registry serves them):
' only the members the page calls, each rendered as plain HTML.
Imports System.Web.UI
Imports System.Web.UI.WebControls

Namespace Telerik.Web.UI

    Public Enum ListBoxSelectionMode
        [Single]
        Multiple
    End Enum

    Public Enum RadListBoxSort
        None
        Ascending
    End Enum

    ' Renders its children, code blocks included.
    Public Class RadCodeBlock
        Inherits Control
    End Class

    Public Class RadScriptManager
        Inherits Control

        Public Property AsyncPostBackTimeout As Integer
    End Class

    ' Takes its settings as attributes and shows nothing.
    Public Class RadAjaxManager
        Inherits WebControl

        Protected Overrides Sub Render(writer As HtmlTextWriter)
        End Sub
    End Class

    ' A block around its children.
    Public Class RadAjaxPanel
        Inherits Panel
    End Class

    Public Class RadListBox
        Inherits ListBox

        Public Property Skin As String
        Public Property Sort As RadListBoxSort

        Public Shadows Property SelectionMode As ListBoxSelectionMode
            Get
                Return CType(MyBase.SelectionMode, ListBoxSelectionMode)
            End Get
            Set(value As ListBoxSelectionMode)
                MyBase.SelectionMode = CType(value, ListSelectionMode)
            End Set
        End Property

        Protected Overrides Sub OnPreRender(e As EventArgs)
            If Sort = RadListBoxSort.Ascending Then
                Dim sorted As ListItem() = Items.Cast(Of ListItem)().OrderBy(Function(item) item.Text).ToArray()
                Items.Clear()
                Items.AddRange(sorted)
            End If
            MyBase.OnPreRender(e)
        End Sub
    End Class

    ' A button showing its Text that calls the client function OnClientClicked, with no postback.
    Public Class RadButton
        Inherits WebControl

        Public Property Skin As String
        Public Property Text As String
        Public Property OnClientClicked As String

        Public Sub New()
            MyBase.New(HtmlTextWriterTag.Button)
        End Sub

        Protected Overrides Sub AddAttributesToRender(writer As HtmlTextWriter)
            MyBase.AddAttributesToRender(writer)
            writer.AddAttribute(HtmlTextWriterAttribute.Type, "button")
            writer.AddAttribute(HtmlTextWriterAttribute.Onclick, OnClientClicked & "(this, event);")
        End Sub

        Protected Overrides Sub RenderContents(writer As HtmlTextWriter)
            writer.WriteEncodedText(Text)
        End Sub
    End Class

End Namespace
