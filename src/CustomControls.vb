Imports System.Web.UI

Namespace Global.vbRenderedSnippet.CustomControls

    Public Class Center
        Inherits Control

        Protected Overrides Sub Render(ByVal output As HtmlTextWriter)
            output.RenderBeginTag("center")
            RenderChildren(output)
            output.RenderEndTag()
        End Sub
    End Class

    Public Class Red
        Inherits Control

        Protected Overrides Sub Render(ByVal output As HtmlTextWriter)
            ' Attributes queued with AddAttribute are written on the next RenderBeginTag, so this
            ' call has to come first to end up inside the font tag.
            output.AddAttribute("color", "red")
            output.RenderBeginTag("font")
            RenderChildren(output)
            output.RenderEndTag()
        End Sub
    End Class

    Public Class AlertButtonThree
        Inherits Control

        Protected Overrides Sub Render(ByVal output As HtmlTextWriter)
            Dim caption As New IO.StringWriter()
            ' Children go into a separate buffer so the caption text can be used twice: once
            ' encoded in the onclick handler and once raw as the button's content.
            RenderChildren(New HtmlTextWriter(caption))
            ' The caption is JavaScript-encoded with surrounding quotes, then attribute-encoded,
            ' so Click me becomes alert(&quot;Click me&quot;).
            output.Write("<button type=""button"" onclick=""alert({0})"">{1}</button>", Web.HttpUtility.HtmlAttributeEncode(Web.HttpUtility.JavaScriptStringEncode(caption.ToString(), True)), caption)
        End Sub
    End Class

    Public Class RenderText
        Inherits Control
        Implements IPostBackDataHandler

        Public Event Change As EventHandler

        Public Property Text() As String
            Get
                ' The text is kept in ViewState, so the value from the previous request is still
                ' there when LoadPostData compares it.
                Return CStr(ViewState("Text"))
            End Get
            Set(ByVal Value As String)
                ViewState("Text") = Value
            End Set
        End Property

        Public Function LoadPostData(ByVal postDataKey As String, ByVal postCollection As Specialized.NameValueCollection) As Boolean Implements IPostBackDataHandler.LoadPostData
            ' The comparison must run before the assignment below, or it would always see equal
            ' values. True makes the framework call RaisePostDataChangedEvent.
            LoadPostData = postCollection(postDataKey) <> Text
            Text = postCollection(postDataKey)
        End Function

        Public Sub RaisePostDataChangedEvent() Implements IPostBackDataHandler.RaisePostDataChangedEvent
            RaiseEvent Change(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub Render(ByVal output As HtmlTextWriter)
            ' The field name is UniqueID, so the browser posts the value back under the key that
            ' LoadPostData reads.
            output.Write("<input name=""{0}"" value=""{1}"">", UniqueID, Web.HttpUtility.HtmlAttributeEncode(Text))
        End Sub
    End Class

End Namespace
