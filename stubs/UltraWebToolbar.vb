' Stand-in for the third-party web toolbar that Default.aspx uses, which can't be had here: a row
' of postback links, one per visible button, with only what the page's code and markup use.
Namespace Infragistics.WebUI.UltraWebToolbar

    ''' <summary>
    ''' One toolbar button, declared in the page's markup.
    ''' </summary>
    Public Class TBarButton
        Public Property Key As String
        Public Property Text As String
        Public Property Visible As Boolean = True
        Public Property Selected As Boolean
    End Class

    Public Class ButtonEvent
        Inherits EventArgs

        Public Sub New(ByVal button As TBarButton)
            Me.Button = button
        End Sub

        Public ReadOnly Property Button As TBarButton
    End Class

    ''' <summary>
    ''' Renders each visible button as a postback link, the selected one bold with the class "selected",
    ''' keeps every button's Visible and Selected in view state, and raises ButtonClicked on a click.
    ''' </summary>
    <ParseChildren(True), PersistChildren(False)>
    Public Class UltraWebToolbar
        Inherits WebControl
        Implements IPostBackEventHandler

        Public Event ButtonClicked(ByVal sender As Object, ByVal be As ButtonEvent)

        <PersistenceMode(PersistenceMode.InnerProperty)>
        Public ReadOnly Property Items As New List(Of TBarButton)

        Protected Overrides Function SaveViewState() As Object
            Dim flags As New List(Of Boolean)
            For Each button As TBarButton In Items
                flags.Add(button.Visible)
                flags.Add(button.Selected)
            Next
            Return New Pair(MyBase.SaveViewState(), flags.ToArray())
        End Function

        Protected Overrides Sub LoadViewState(ByVal savedState As Object)
            Dim state As Pair = CType(savedState, Pair)
            MyBase.LoadViewState(state.First)
            Dim flags As Boolean() = CType(state.Second, Boolean())
            For i As Integer = 0 To Items.Count - 1
                Items(i).Visible = flags(2 * i)
                Items(i).Selected = flags(2 * i + 1)
            Next
        End Sub

        Protected Overrides Sub RenderContents(ByVal writer As HtmlTextWriter)
            For i As Integer = 0 To Items.Count - 1
                If Items(i).Visible Then
                    writer.AddAttribute(HtmlTextWriterAttribute.Href, Page.ClientScript.GetPostBackClientHyperlink(Me, i.ToString()))
                    If Items(i).Selected Then
                        writer.AddAttribute(HtmlTextWriterAttribute.Class, "selected")
                        writer.AddStyleAttribute(HtmlTextWriterStyle.FontWeight, "bold")
                    End If
                    writer.RenderBeginTag(HtmlTextWriterTag.A)
                    writer.WriteEncodedText(Items(i).Text)
                    writer.RenderEndTag()
                    writer.Write(" ")
                End If
            Next
        End Sub

        Public Sub RaisePostBackEvent(ByVal eventArgument As String) Implements IPostBackEventHandler.RaisePostBackEvent
            RaiseEvent ButtonClicked(Me, New ButtonEvent(Items(CInt(eventArgument))))
        End Sub
    End Class

End Namespace
