' Stand-in for Telerik UI for ASP.NET AJAX, a commercial library that no registry here serves:
' a list whose items and choice survive postbacks.

Public Enum RadComboBoxFilter
    Contains
End Enum

<Serializable>
Public Class RadComboBoxItem
    Public Sub New(text As String, value As String)
        Me.Text = text
        Me.Value = value
    End Sub

    Public Property Text As String
    Public Property Value As String
    Public Property Checked As Boolean
End Class

''' <summary>A select list, or with CheckBoxes a list of checkboxes that shows EmptyMessage while none is checked.
''' The items and the choice are kept in view state; AutoPostBack posts when the choice changes.</summary>
Public Class RadComboBox
    Inherits WebControl
    Implements IPostBackDataHandler

    Public Property Skin As String
    Public Property MaxHeight As Unit
    Public Property DropDownWidth As Unit
    Public Property NoWrap As Boolean
    ''' <summary>
    ''' Skin, MaxHeight, DropDownWidth, NoWrap, Filter, AllowCustomText and MarkFirstMatch are only
    ''' stored and never read here. Telerik's RadComboBox uses them to style the dropdown and to
    ''' filter or autocomplete its items.
    ''' </summary>
    Public Property Filter As RadComboBoxFilter
    Public Property AllowCustomText As Boolean
    Public Property MarkFirstMatch As Boolean
    Public Property AutoPostBack As Boolean
    Public Property CausesValidation As Boolean
    Public Property CheckBoxes As Boolean
    Public Property EmptyMessage As String

    Public ReadOnly Property Items As List(Of RadComboBoxItem)
        Get
            If ViewState("Items") Is Nothing Then ViewState("Items") = New List(Of RadComboBoxItem)
            Return ViewState("Items")
        End Get
    End Property

    Public Property SelectedValue As String
        Get
            Return If(ViewState("SelectedValue"), "")
        End Get
        Set(value As String)
            ViewState("SelectedValue") = value
        End Set
    End Property

    Public ReadOnly Property CheckedItems As List(Of RadComboBoxItem)
        Get
            Return Items.FindAll(Function(item) item.Checked)
        End Get
    End Property

    Protected Overrides Sub OnInit(e As EventArgs)
        MyBase.OnInit(e)
        Page.RegisterRequiresPostBack(Me)
    End Sub

    Public Function LoadPostData(postDataKey As String, postCollection As NameValueCollection) As Boolean Implements IPostBackDataHandler.LoadPostData
        If IsEnabled Then
            Dim posted = If(postCollection.GetValues(UniqueID), New String() {})
            If CheckBoxes Then
                For Each item In Items
                    item.Checked = posted.Contains(item.Value)
                Next
            Else
                SelectedValue = posted.FirstOrDefault()
            End If
        End If
        ' LoadPostData always returns False and RaisePostDataChangedEvent is empty, so this stub
        ' raises no server change event. Telerik's control raises SelectedIndexChanged.
        Return False
    End Function

    Public Sub RaisePostDataChangedEvent() Implements IPostBackDataHandler.RaisePostDataChangedEvent
    End Sub

    Protected Overrides Sub Render(writer As HtmlTextWriter)
        Dim attributes = If(AutoPostBack, " onchange=""" & Page.ClientScript.GetPostBackEventReference(Me, "") & """", "") & If(IsEnabled, "", " disabled=""disabled""")
        If CheckBoxes Then
            writer.Write("<div id=""{0}"">{1}", ClientID, HttpUtility.HtmlEncode(If(CheckedItems.Count = 0, EmptyMessage, String.Join(", ", CheckedItems.Select(Function(item) item.Text)))))
            For Each item In Items
                writer.Write("<br /><label><input type=""checkbox"" name=""{0}"" value=""{1}""{2}{3} />{4}</label>", UniqueID, HttpUtility.HtmlAttributeEncode(item.Value), If(item.Checked, " checked=""checked""", ""), attributes, HttpUtility.HtmlEncode(item.Text))
            Next
            writer.Write("</div>")
        Else
            writer.Write("<select id=""{0}"" name=""{1}""{2}>", ClientID, UniqueID, attributes)
            For Each item In Items
                writer.Write("<option value=""{0}""{1}>{2}</option>", HttpUtility.HtmlAttributeEncode(item.Value), If(item.Value = SelectedValue, " selected=""selected""", ""), HttpUtility.HtmlEncode(item.Text))
            Next
            writer.Write("</select>")
        End If
    End Sub
End Class
