' STAND-IN: a small replacement for the vendor's Telerik.Web.UI controls, which no package
' registry reached here serves. It holds only the types and members the page uses, built on the
' System.Web controls that do the same work. The page posts back in full: no AJAX is done.

Namespace Telerik.Web.UI

    Public Enum TabStripOrientation
        HorizontalTop
    End Enum

    Public Enum RadComboBoxFilter
        Contains
    End Enum

    ''' <summary>Draws nothing.</summary>
    Public Class RadScriptManager
        Inherits Control

        Public Property AsyncPostBackTimeout As Integer
    End Class

    ''' <summary>Draws nothing. Its settings are kept, not acted on.</summary>
    Public Class RadAjaxManager
        Inherits WebControl

        Public ReadOnly Property AjaxSettings As New AjaxSettingsCollection()

        Protected Overrides Sub Render(ByVal writer As HtmlTextWriter)
        End Sub
    End Class

    Public Class AjaxSettingsCollection
        Inherits List(Of AjaxSetting)
    End Class

    Public Class AjaxSetting
        Public Property AjaxControlID As String
        Public ReadOnly Property UpdatedControls As New AjaxUpdatedControlsCollection()
    End Class

    Public Class AjaxUpdatedControlsCollection
        Inherits List(Of AjaxUpdatedControl)
    End Class

    Public Class AjaxUpdatedControl
        Public Property ControlID As String
        Public Property UpdatePanelRenderMode As UpdatePanelRenderMode
    End Class

    ''' <summary>Renders its children in a div.</summary>
    Public Class RadAjaxPanel
        Inherits Panel
    End Class

    ''' <summary>Shows the text of each of its tabs.</summary>
    Public Class RadTabStrip
        Inherits WebControl

        Public Property Orientation As TabStripOrientation
        Public Property SelectedIndex As Integer
        Public Property MultiPageID As String
        Public Property Skin As String
        Public Property CausesValidation As Boolean
        Public ReadOnly Property Tabs As New RadTabCollection()

        Protected Overrides ReadOnly Property TagKey As HtmlTextWriterTag
            Get
                Return HtmlTextWriterTag.Div
            End Get
        End Property

        Protected Overrides Sub RenderContents(ByVal writer As HtmlTextWriter)
            For Each tab As RadTab In Tabs
                writer.RenderBeginTag(HtmlTextWriterTag.Span)
                writer.WriteEncodedText(tab.Text)
                writer.RenderEndTag()
            Next
        End Sub
    End Class

    Public Class RadTab
        Inherits Control

        Public Property Text As String
    End Class

    Public Class RadTabCollection
        Inherits List(Of RadTab)
    End Class

    ''' <summary>Shows its other children and only the selected one of its page views.</summary>
    Public Class RadMultiPage
        Inherits Panel

        Public Property SelectedIndex As Integer

        Protected Overrides Sub RenderChildren(ByVal writer As HtmlTextWriter)
            Dim index As Integer = 0
            For Each child As Control In Controls
                If Not TypeOf child Is RadPageView Then
                    child.RenderControl(writer)
                Else
                    If index = SelectedIndex Then child.RenderControl(writer)
                    index += 1
                End If
            Next
        End Sub
    End Class

    Public Class RadPageView
        Inherits Panel
    End Class

    ''' <summary>A drop-down list; its chosen value posts back.</summary>
    Public Class RadComboBox
        Inherits DropDownList

        Public Property Skin As String
        Public Property MaxHeight As Unit
        Public Property DropDownWidth As Unit
        Public Property NoWrap As Boolean
        Public Property Filter As RadComboBoxFilter
        Public Property AllowCustomText As Boolean
        Public Property MarkFirstMatch As Boolean
    End Class

End Namespace
