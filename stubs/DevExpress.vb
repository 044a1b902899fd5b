' Stand-in for the DevExpress WinForms controls (XtraEditors, XtraLayout, Utils, Skins, UserSkins, Xpo),
' which no registry here serves: only the types and members that Form1 uses, built on System.Windows.Forms.
Namespace DevExpress.Utils
    Public Enum DefaultBoolean
        [Default]
        [True]
    End Enum

    Public Enum Locations
        [Default]
        Top
    End Enum
End Namespace

Namespace DevExpress.Skins
    ''' <summary>
    ''' Both skin calls here do nothing, unlike DevExpress, where SkinManager.EnableFormSkins and
    ''' BonusSkins.Register change how forms and controls are drawn.
    ''' </summary>
    Public Class SkinManager
        ''' <summary>Skins only change how forms are drawn: nothing to do here.</summary>
        Public Shared Sub EnableFormSkins()
        End Sub
    End Class
End Namespace

Namespace DevExpress.UserSkins
    Public Class BonusSkins
        ''' <summary>Skins only change how forms are drawn: nothing to do here.</summary>
        Public Shared Sub Register()
        End Sub
    End Class
End Namespace

Namespace DevExpress.Xpo.DB
    Public Class AccessConnectionProvider
        Public Shared Function GetConnectionString(database As String, userId As String, password As String) As String
            Return String.Format("Provider=Microsoft.Jet.OLEDB.4.0;Data Source={0};User ID={1};Jet OLEDB:Database Password={2}", database, userId, password)
        End Function
    End Class
End Namespace

Namespace DevExpress.XtraEditors.Controls
    Public Enum ButtonPredefines
        Ellipsis
        Combo
    End Enum

    Public Class EditorButton
        Friend ReadOnly Kind As ButtonPredefines

        Public Sub New()
        End Sub

        Public Sub New(kind As ButtonPredefines)
            Me.Kind = kind
        End Sub
    End Class

    Public Class LookUpColumnInfo
        Public ReadOnly FieldName, Caption As String

        Public Sub New(fieldName As String, caption As String)
            Me.FieldName = fieldName
            Me.Caption = caption
        End Sub
    End Class

    Public Class ButtonPressedEventArgs
        Inherits EventArgs
        Public ReadOnly Button As EditorButton

        Public Sub New(button As EditorButton)
            Me.Button = button
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraEditors
    Public Class XtraForm
        Inherits Form
    End Class

    ''' <summary>
    ''' This shows the plain Windows Forms MessageBox, unlike DevExpress, which draws its own
    ''' skinned dialog.
    ''' </summary>
    Public Class XtraMessageBox
        Public Shared Function Show(text As String) As DialogResult
            Return MessageBox.Show(text)
        End Function

        Public Shared Function Show(text As String, caption As String, buttons As MessageBoxButtons, icon As MessageBoxIcon) As DialogResult
            Return MessageBox.Show(text, caption, buttons, icon)
        End Function
    End Class

    Public Class SimpleButton
        Inherits Button
        Public StyleController As Object
    End Class

    ''' <summary>The Properties of an editor.</summary>
    Public Class RepositoryItem
        Implements ISupportInitialize
        Private ReadOnly owner As TextEdit
        Private valueMemberName As String
        Public ReadOnly Buttons As New List(Of EditorButton)
        Public ReadOnly Columns As New List(Of LookUpColumnInfo)
        Public DataSource As Object
        Public DisplayMember As String

        Friend Sub New(owner As TextEdit)
            Me.owner = owner
        End Sub

        ''' <summary>Set last, after DataSource and DisplayMember: binds the editor to the data.</summary>
        Public Property ValueMember As String
            Get
                Return valueMemberName
            End Get
            Set(value As String)
                valueMemberName = value
                ' Binding happens only here, so DataSource or DisplayMember set after ValueMember
                ' are never applied, unlike DevExpress, where these can be set in any order.
                owner.Bind()
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            ' Buttons are made only here, so buttons added after EndInit never appear, unlike
            ' DevExpress.
            owner.ShowButtons()
        End Sub
    End Class

    ''' <summary>A text box; its subclasses put another editor in its place.</summary>
    Public Class TextEdit
        Inherits UserControl
        Friend ReadOnly Editor As Control
        Public ReadOnly Properties As RepositoryItem
        Public StyleController As Object

        Public Sub New()
            Me.New(New TextBox())
        End Sub

        Friend Sub New(editor As Control)
            Properties = New RepositoryItem(Me)
            Me.Editor = editor
            editor.Dock = DockStyle.Fill
            Controls.Add(editor)
        End Sub

        Public Overrides Property Text As String
            Get
                Return Editor.Text
            End Get
            Set(value As String)
                Editor.Text = value
            End Set
        End Property

        Friend Overridable Sub ShowButtons()
        End Sub

        Friend Overridable Sub Bind()
        End Sub
    End Class

    Public Class ButtonEdit
        Inherits TextEdit
        Public Event ButtonClick(sender As Object, e As ButtonPressedEventArgs)

        Friend Overrides Sub ShowButtons()
            For Each editorButton In Properties.Buttons
                Dim button As New Button() With {.Text = If(editorButton.Kind = ButtonPredefines.Ellipsis, "...", "▼"), .Dock = DockStyle.Right, .Width = 30}
                AddHandler button.Click, Sub() RaiseEvent ButtonClick(Me, New ButtonPressedEventArgs(editorButton))
                Controls.Add(button)
            Next
        End Sub
    End Class

    ''' <summary>A drop-down list of the rows of Properties.DataSource.</summary>
    Public Class LookUpEdit
        Inherits TextEdit

        Public Sub New()
            MyBase.New(New ComboBox() With {.DropDownStyle = ComboBoxStyle.DropDownList})
        End Sub

        ''' <summary>The ValueMember of the chosen row; Nothing until one is chosen.</summary>
        Public ReadOnly Property EditValue As Object
            Get
                ' EditValue can only be read here, unlike DevExpress, where it can also be set.
                Dim list = DirectCast(Editor, ComboBox)
                Return If(list.SelectedIndex < 0, Nothing, list.SelectedValue)
            End Get
        End Property

        Friend Overrides Sub Bind()
            With DirectCast(Editor, ComboBox)
                .DisplayMember = Properties.DisplayMember
                .ValueMember = Properties.ValueMember
                .DataSource = Properties.DataSource
                .SelectedIndex = -1
            End With
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraLayout.Utils
    Public Enum LayoutVisibility
        Always
        Never
    End Enum
End Namespace

Namespace DevExpress.XtraLayout
    Public Class BaseLayoutItem
        Implements ISupportInitialize
        Public Name, Text, CustomizationFormText As String
        Public Location As Point
        Public Size, TextSize As Size
        Public TextVisible As Boolean = True
        Public TextLocation As Locations
        Public TextToControlDistance As Integer
        Public AllowHotTrack As Boolean

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        ''' <summary>The item's place on a parent whose items start at origin.</summary>
        Friend Function Place(origin As Point) As Rectangle
            Return New Rectangle(origin.X + Location.X, origin.Y + Location.Y, Size.Width, Size.Height)
        End Function

        ''' <summary>Puts what the item shows on parent. An empty space only takes room.</summary>
        Friend Overridable Sub Build(parent As Control, origin As Point)
        End Sub
    End Class

    Public Class EmptySpaceItem
        Inherits BaseLayoutItem
    End Class

    Public Class LayoutControlItem
        Inherits BaseLayoutItem
        Public Control As Control

        ''' <summary>The caption above, then the control in the rest of the item.</summary>
        Friend Overrides Sub Build(parent As Control, origin As Point)
            Dim area = Place(origin)
            If TextVisible Then
                ' The caption always goes above; TextLocation and TextToControlDistance are
                ' ignored, unlike DevExpress.
                parent.Controls.Add(New Label() With {.Text = Text, .Bounds = New Rectangle(area.X, area.Y, area.Width, TextSize.Height + 4)})
                area.Y += TextSize.Height + 4
                area.Height -= TextSize.Height + 4
            End If
            Control.Bounds = area
            parent.Controls.Add(Control)
        End Sub
    End Class

    Public Class LayoutControlGroup
        Inherits BaseLayoutItem
        Private shown As LayoutVisibility
        Friend Page As TabPage
        Friend Tabs As TabControl
        Public ReadOnly Items As New List(Of BaseLayoutItem)
        Public EnableIndentsWithoutBorders As DefaultBoolean
        Public GroupBordersVisible As Boolean = True

        ''' <summary>For a page of a TabbedControlGroup: Never removes its tab, Always puts it back.</summary>
        Public Property Visibility As LayoutVisibility
            Get
                Return shown
            End Get
            Set(value As LayoutVisibility)
                shown = value
                If Tabs Is Nothing Then Return
                If value = LayoutVisibility.Never Then
                    Tabs.TabPages.Remove(Page)
                ElseIf Not Tabs.TabPages.Contains(Page) Then
                    Tabs.TabPages.Add(Page)
                End If
            End Set
        End Property

        Friend Overrides Sub Build(parent As Control, origin As Point)
            For Each item In Items
                item.Build(parent, Place(origin).Location)
            Next
        End Sub
    End Class

    ''' <summary>A tab control whose pages are its LayoutControlGroups.</summary>
    Public Class TabbedControlGroup
        Inherits BaseLayoutItem
        Public ReadOnly TabPages As New List(Of BaseLayoutItem)
        Public SelectedTabPage As LayoutControlGroup
        ''' <summary>
        ''' SelectedTabPageIndex is ignored; only SelectedTabPage picks the tab, unlike DevExpress.
        ''' </summary>
        Public SelectedTabPageIndex As Integer

        Friend Overrides Sub Build(parent As Control, origin As Point)
            Dim tabs As New TabControl() With {.Bounds = Place(origin)}
            For Each group As LayoutControlGroup In TabPages
                group.Page = New TabPage(group.Text)
                group.Build(group.Page, New Point(8, 8))
                group.Tabs = tabs
                group.Visibility = group.Visibility
            Next
            If SelectedTabPage IsNot Nothing Then tabs.SelectedTab = SelectedTabPage.Page
            parent.Controls.Add(tabs)
        End Sub
    End Class

    Public Class CustomizationFormOptions
        Public DesignTimeCustomizationFormPositionAndSize As Rectangle
    End Class

    ''' <summary>Lays out its Root group when its initialisation ends.</summary>
    Public Class LayoutControl
        Inherits Panel
        Implements ISupportInitialize
        Public Root As LayoutControlGroup
        Public ReadOnly OptionsCustomizationForm As New CustomizationFormOptions()

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            ' Items are laid out once, here, so later changes to them are not shown, unlike
            ' DevExpress.
            Root.Build(Me, New Point(10, 10))
        End Sub
    End Class
End Namespace
