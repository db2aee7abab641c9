' Stand-in for the DevExpress WinForms controls (no registry serves them): each editor wraps the
' nearest WinForms control and keeps EditValue in step with it.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository

Namespace XtraEditors.Controls

    Public Enum ButtonPredefines
        Glyph
        Delete
        DropDown
        Combo
    End Enum

    Public Enum TextEditStyles
        Standard
        DisableTextEditor
    End Enum

    Public Class EditorButton
        Public Sub New(Optional kind As ButtonPredefines = ButtonPredefines.Glyph)
            Me.Kind = kind
        End Sub

        Public Property Kind As ButtonPredefines
    End Class

    Public Class ButtonPressedEventArgs
        Inherits EventArgs

        Public Sub New(button As EditorButton)
            Me.Button = button
        End Sub

        Public ReadOnly Property Button As EditorButton
    End Class

    Public Delegate Sub ButtonPressedEventHandler(sender As Object, e As ButtonPressedEventArgs)

    Public Class LookUpColumnInfo
        Public Sub New(fieldName As String, caption As String)
            Me.FieldName = fieldName
            Me.Caption = caption
        End Sub

        Public Property FieldName As String
        Public Property Caption As String
    End Class

End Namespace

Namespace XtraEditors.Mask

    Public Enum MaskType
        None
        RegEx
    End Enum

    Public Class MaskProperties
        Public Property EditMask As String
        Public Property MaskType As MaskType
    End Class

End Namespace

Namespace XtraEditors.Repository

    Public Class RepositoryItem
        Inherits Component
        Implements ISupportInitialize

        Public Property Name As String
        Public Property AutoHeight As Boolean = True
        Public Property TextEditStyle As TextEditStyles
        Public Property MaxLength As Integer
        ''' <summary>
        ''' The mask is only stored here and no input is checked against it, while DevExpress
        ''' editors enforce their mask.
        ''' </summary>
        Public ReadOnly Property Mask As New Mask.MaskProperties
        Public ReadOnly Property Buttons As New ItemCollection(Of EditorButton)

        ''' <summary>Raised with the editor whose button was pressed as sender (an in-place editor for a grid column).</summary>
        Public Event ButtonClick As ButtonPressedEventHandler

        Friend Sub RaiseButtonClick(editor As BaseEdit, e As ButtonPressedEventArgs)
            RaiseEvent ButtonClick(editor, e)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

    End Class

    Public Class RepositoryItemLookUpEdit
        Inherits RepositoryItem

        Private xDataSource As Object
        Private xDisplayMember As String
        Private xValueMember As String

        Friend Event DataChanged As EventHandler

        ''' <summary>
        ''' Columns are ignored here. The list shows only the DisplayMember text, while the
        ''' DevExpress lookup shows these columns in its drop-down.
        ''' </summary>
        Public ReadOnly Property Columns As New ItemCollection(Of LookUpColumnInfo)

        Public Property DataSource As Object
            Get
                Return xDataSource
            End Get
            Set(value As Object)
                xDataSource = value
                RaiseEvent DataChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property DisplayMember As String
            Get
                Return xDisplayMember
            End Get
            Set(value As String)
                xDisplayMember = value
                RaiseEvent DataChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property ValueMember As String
            Get
                Return xValueMember
            End Get
            Set(value As String)
                xValueMember = value
                RaiseEvent DataChanged(Me, EventArgs.Empty)
            End Set
        End Property

        ''' <summary>The rows of the data source: a table's row views or the list's objects.</summary>
        Friend Function GetRows() As List(Of Object)
            Dim xList As Object = If(TypeOf xDataSource Is IListSource, DirectCast(xDataSource, IListSource).GetList(), xDataSource)
            Return If(TypeOf xList Is IEnumerable, DirectCast(xList, IEnumerable).Cast(Of Object).ToList(), New List(Of Object))
        End Function

        Friend Shared Function GetMember(row As Object, member As String) As Object
            If String.IsNullOrEmpty(member) Then Return row
            Dim xProperty As PropertyDescriptor = TypeDescriptor.GetProperties(row).Find(member, True)
            Return If(xProperty Is Nothing, Nothing, xProperty.GetValue(row))
        End Function

    End Class

    Public Class RepositoryItemComboBox
        Inherits RepositoryItem

        Public ReadOnly Property Items As New ItemCollection(Of Object)
    End Class

    Public Class RepositoryItemCheckEdit
        Inherits RepositoryItem

        Public Property Caption As String
    End Class

    Public Class RepositoryItemSpinEdit
        Inherits RepositoryItem

        Public Property IsFloatValue As Boolean = True
        Public Property MaxValue As Decimal
    End Class

    Public Class RepositoryItemDateEdit
        Inherits RepositoryItem

        Public ReadOnly Property CalendarTimeProperties As New RepositoryItem
        Public Property MinValue As Date
    End Class

    Public Class RepositoryItemProgressBar
        Inherits RepositoryItem
    End Class

End Namespace

Namespace XtraEditors

    ''' <summary>An editor: a WinForms control docked in it, with a button for each editor button that is
    ''' not a drop-down (the WinForms control has its own).</summary>
    Public MustInherit Class BaseEdit
        Inherits Control

        Private xValue As Object
        Private ReadOnly xButtons As New List(Of Button)
        Protected ReadOnly Editor As Control
        Friend ReadOnly Item As RepositoryItem

        Public Event EditValueChanged As EventHandler
        Public Event ButtonClick As ButtonPressedEventHandler

        ''' <summary>
        ''' MenuManager and StyleController are only stored, and no menu or style is applied here.
        ''' </summary>
        Public Property MenuManager As Object
        Public Property StyleController As Object

        Protected Sub New(editor As Control, item As RepositoryItem)
            Me.Editor = editor
            Me.Item = item
            editor.Dock = DockStyle.Fill
            Controls.Add(editor)
            AddHandler item.Buttons.Changed, AddressOf ShowButtons
            ShowButtons(Nothing, EventArgs.Empty)
        End Sub

        Private Sub ShowButtons(sender As Object, e As EventArgs)
            For Each xButton As Button In xButtons
                Controls.Remove(xButton)
            Next
            xButtons.Clear()
            ' Editor buttons other than DropDown become plain buttons showing X for Delete and ...
            ' otherwise, unlike the glyphs DevExpress draws.
            For Each xEditorButton As EditorButton In Item.Buttons.Where(Function(x) x.Kind <> ButtonPredefines.DropDown)
                Dim xButton As New Button With {.Dock = DockStyle.Right, .Width = 22, .Tag = xEditorButton,
                                                .Text = If(xEditorButton.Kind = ButtonPredefines.Delete, "X", "...")}
                AddHandler xButton.Click, Sub() OnButtonClick(New ButtonPressedEventArgs(xEditorButton))
                xButtons.Add(xButton)
                Controls.Add(xButton)
            Next
        End Sub

        Protected Sub OnButtonClick(e As ButtonPressedEventArgs)
            RaiseEvent ButtonClick(Me, e)
            Item.RaiseButtonClick(Me, e)
        End Sub

        Public Property EditValue As Object
            Get
                Return xValue
            End Get
            Set(value As Object)
                If Equals(xValue, value) Then Return
                xValue = value
                ShowValue(value)
                RaiseEvent EditValueChanged(Me, EventArgs.Empty)
            End Set
        End Property

        ''' <summary>Shows a new EditValue in the WinForms control.</summary>
        Protected MustOverride Sub ShowValue(value As Object)

        Public Overrides Property Text As String
            Get
                Return Editor.Text
            End Get
            Set(value As String)
                Editor.Text = value
            End Set
        End Property

        Protected Overrides Sub OnGotFocus(e As EventArgs)
            MyBase.OnGotFocus(e)
            Editor.Focus()
        End Sub

    End Class

    Public Class TextEdit
        Inherits BaseEdit

        Public Sub New()
            Me.New(New RepositoryItem)
        End Sub

        Protected Sub New(item As RepositoryItem)
            MyBase.New(New TextBox, item)
            AddHandler Editor.TextChanged, Sub() EditValue = Editor.Text
        End Sub

        Public ReadOnly Property Properties As RepositoryItem
            Get
                Return Item
            End Get
        End Property

        Protected Overrides Sub ShowValue(value As Object)
            Editor.Text = Convert.ToString(value)
        End Sub

        Protected Overrides Sub OnCreateControl()
            MyBase.OnCreateControl()
            With DirectCast(Editor, TextBox)
                ' MaxLength and TextEditStyle are read only once, when the control is created, so
                ' later changes are not applied as they are in DevExpress. A MaxLength of 0 keeps
                ' the TextBox default of 32767 rather than meaning no limit.
                .MaxLength = If(Item.MaxLength > 0, Item.MaxLength, .MaxLength)
                .ReadOnly = Item.TextEditStyle = TextEditStyles.DisableTextEditor
            End With
        End Sub

    End Class

    Public Class ButtonEdit
        Inherits TextEdit

        Public Sub New()
            MyBase.New(New RepositoryItem)
        End Sub

    End Class

    Public Class LookUpEdit
        Inherits BaseEdit

        Private ReadOnly xList As ComboBox
        Private xRows As New List(Of Object)
        Private xFilling As Boolean

        Public Sub New()
            Me.New(New RepositoryItemLookUpEdit)
        End Sub

        ''' <summary>An editor for the item itself: a grid's in-place editor shares its column's item.</summary>
        Friend Sub New(item As RepositoryItemLookUpEdit)
            MyBase.New(New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList}, item)
            xList = DirectCast(Editor, ComboBox)
            AddHandler item.DataChanged, AddressOf FillList
            AddHandler xList.SelectedIndexChanged, Sub()
                                                       If xFilling Then Return
                                                       EditValue = If(xList.SelectedIndex < 0, Nothing, RepositoryItemLookUpEdit.GetMember(xRows(xList.SelectedIndex), Properties.ValueMember))
                                                   End Sub
            FillList(Nothing, EventArgs.Empty)
        End Sub

        Public ReadOnly Property Properties As RepositoryItemLookUpEdit
            Get
                Return DirectCast(Item, RepositoryItemLookUpEdit)
            End Get
        End Property

        Private Sub FillList(sender As Object, e As EventArgs)
            xFilling = True
            xRows = Properties.GetRows()
            xList.Items.Clear()
            xList.Items.AddRange(xRows.Select(Function(x) Convert.ToString(RepositoryItemLookUpEdit.GetMember(x, Properties.DisplayMember))).ToArray())
            xFilling = False
            ShowValue(EditValue)
        End Sub

        ''' <summary>The row (a DataRowView, or the list's object) whose value is EditValue.</summary>
        Private Function GetSelectedDataRow() As Object
            Return xRows.FirstOrDefault(Function(x) Equals(RepositoryItemLookUpEdit.GetMember(x, Properties.ValueMember), EditValue))
        End Function

        Protected Overrides Sub ShowValue(value As Object)
            xFilling = True
            xList.SelectedIndex = xRows.IndexOf(GetSelectedDataRow())
            xFilling = False
        End Sub

    End Class

    Public Class ComboBoxEdit
        Inherits BaseEdit

        Private ReadOnly xList As ComboBox

        Public Event SelectedIndexChanged As EventHandler

        Public Sub New()
            ' DropDownList only lets the user pick an item, while a DevExpress combo box also
            ' takes typed text unless its text editor is disabled.
            MyBase.New(New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList}, New RepositoryItemComboBox)
            xList = DirectCast(Editor, ComboBox)
            ' Only insertions raise Changed, so removing items from Properties.Items does not
            ' update the list here.
            AddHandler Properties.Items.Changed, Sub()
                                                     xList.Items.Clear()
                                                     xList.Items.AddRange(Properties.Items.ToArray())
                                                 End Sub
            AddHandler xList.SelectedIndexChanged, Sub()
                                                       EditValue = xList.SelectedItem
                                                       RaiseEvent SelectedIndexChanged(Me, EventArgs.Empty)
                                                   End Sub
        End Sub

        Public ReadOnly Property Properties As RepositoryItemComboBox
            Get
                Return DirectCast(Item, RepositoryItemComboBox)
            End Get
        End Property

        Public Property SelectedIndex As Integer
            Get
                Return xList.SelectedIndex
            End Get
            Set(value As Integer)
                xList.SelectedIndex = value
            End Set
        End Property

        Protected Overrides Sub ShowValue(value As Object)
            xList.SelectedItem = value
        End Sub

    End Class

    Public Class CheckEdit
        Inherits BaseEdit

        Private ReadOnly xCheck As CheckBox

        Public Event CheckedChanged As EventHandler

        Public Sub New()
            MyBase.New(New CheckBox, New RepositoryItemCheckEdit)
            xCheck = DirectCast(Editor, CheckBox)
            AddHandler xCheck.CheckedChanged, Sub()
                                                  EditValue = xCheck.Checked
                                                  RaiseEvent CheckedChanged(Me, EventArgs.Empty)
                                              End Sub
        End Sub

        Public ReadOnly Property Properties As RepositoryItemCheckEdit
            Get
                Return DirectCast(Item, RepositoryItemCheckEdit)
            End Get
        End Property

        Public Property Checked As Boolean
            Get
                Return xCheck.Checked
            End Get
            Set(value As Boolean)
                xCheck.Checked = value
            End Set
        End Property

        Protected Overrides Sub ShowValue(value As Object)
            xCheck.Checked = CBool(If(value, False))
        End Sub

        Protected Overrides Sub OnCreateControl()
            MyBase.OnCreateControl()
            xCheck.Text = Properties.Caption
        End Sub

    End Class

    Public Class SpinEdit
        Inherits BaseEdit

        Private ReadOnly xSpin As NumericUpDown

        Public Sub New()
            MyBase.New(New NumericUpDown With {.Minimum = Decimal.MinValue, .Maximum = Decimal.MaxValue}, New RepositoryItemSpinEdit)
            xSpin = DirectCast(Editor, NumericUpDown)
            AddHandler xSpin.ValueChanged, Sub() EditValue = xSpin.Value
            ' Mono takes typed text into Value only on Enter; the editor takes a number as it is typed.
            AddHandler xSpin.TextChanged, Sub()
                                              Dim xTyped As Decimal
                                              If Decimal.TryParse(xSpin.Text, xTyped) AndAlso xTyped >= xSpin.Minimum AndAlso xTyped <= xSpin.Maximum Then EditValue = xTyped
                                          End Sub
        End Sub

        Public ReadOnly Property Properties As RepositoryItemSpinEdit
            Get
                Return DirectCast(Item, RepositoryItemSpinEdit)
            End Get
        End Property

        Public Property Value As Decimal
            Get
                Return CDec(If(EditValue, 0D))
            End Get
            Set(value As Decimal)
                EditValue = value
            End Set
        End Property

        Protected Overrides Sub ShowValue(value As Object)
            xSpin.Value = CDec(If(value, 0D))
        End Sub

        Protected Overrides Sub OnCreateControl()
            MyBase.OnCreateControl()
            ' MaxValue and IsFloatValue are read only once, at creation, whereas DevExpress
            ' applies changes to them at once.
            If Properties.MaxValue > 0 Then xSpin.Maximum = Properties.MaxValue
            xSpin.DecimalPlaces = If(Properties.IsFloatValue, 2, 0)
        End Sub

    End Class

    ''' <summary>A date or time editor on a DateTimePicker.</summary>
    Public Class DateEdit
        Inherits BaseEdit

        Private ReadOnly xPicker As DateTimePicker

        Public Sub New()
            Me.New(DateTimePickerFormat.Short)
        End Sub

        Protected Sub New(format As DateTimePickerFormat)
            MyBase.New(New DateTimePicker With {.Format = format, .ShowUpDown = format = DateTimePickerFormat.Time}, New RepositoryItemDateEdit)
            xPicker = DirectCast(Editor, DateTimePicker)
            AddHandler xPicker.ValueChanged, Sub() EditValue = xPicker.Value
        End Sub

        Public ReadOnly Property Properties As RepositoryItemDateEdit
            Get
                Return DirectCast(Item, RepositoryItemDateEdit)
            End Get
        End Property

        Public Property DateTime As Date
            Get
                Return If(TypeOf EditValue Is Date, CDate(EditValue), Date.MinValue)
            End Get
            Set(value As Date)
                EditValue = value
            End Set
        End Property

        Protected Overrides Sub ShowValue(value As Object)
            ' A null EditValue, or a date before MinDate, leaves the picker showing its previous
            ' date, while DevExpress DateEdit shows null as empty text.
            If TypeOf value Is Date AndAlso CDate(value) >= xPicker.MinDate Then xPicker.Value = CDate(value)
        End Sub

    End Class

    Public Class TimeEdit
        Inherits DateEdit

        Public Sub New()
            MyBase.New(DateTimePickerFormat.Time)
        End Sub

        Public Property Time As Date
            Get
                Return DateTime
            End Get
            Set(value As Date)
                DateTime = value
            End Set
        End Property

    End Class

    Public Class SimpleButton
        Inherits Button

        ''' <summary>
        ''' The image is stored but never drawn here, unlike in DevExpress.
        ''' </summary>
        Public ReadOnly Property ImageOptions As New ImageOptions
        Public Property StyleController As Object
    End Class

    Public Class PanelControl
        Inherits Panel
        Implements ISupportInitialize

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

    End Class

End Namespace
