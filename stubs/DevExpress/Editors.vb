' Stands in for DevExpress: DevExpress.XtraEditors (XtraForm, XtraMessageBox, the editors, labels,
' group and split panels) and DevExpress.XtraTab, built on System.Windows.Forms.
Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraEditors
    Public Enum LabelAutoSizeMode : [Default] : None : Horizontal : Vertical : End Enum

    ''' <summary>A Form; item shortcuts of the form's BarManagers and Ribbon fire from here.</summary>
    Public Class XtraForm
        Inherits Form
        Friend ReadOnly ShortcutSources As New List(Of Func(Of IEnumerable(Of XtraBars.BarItem)))
        Public ReadOnly Property IconOptions As New ImageOptions

        Protected Overrides Function ProcessCmdKey(ByRef msg As Message, keyData As Keys) As Boolean
            For Each source In ShortcutSources.ToList()
                If XtraBars.BarItem.FireShortcut(source(), keyData) Then Return True
            Next
            Return MyBase.ProcessCmdKey(msg, keyData)
        End Function
    End Class

    Public NotInheritable Class XtraMessageBox
        ''' <summary>Tests only: when set, Show returns Answer(text) and opens no window.</summary>
        Public Shared Property Answer As Func(Of String, DialogResult)

        Public Shared Function Show(text As String, caption As String, buttons As MessageBoxButtons, icon As MessageBoxIcon) As DialogResult
            If Answer IsNot Nothing Then Return Answer(text)
            Return MessageBox.Show(text, caption, buttons, icon)
        End Function
    End Class

    ''' <summary>Base of the editors: a TextBox (Box) with the editor's buttons on its right; EditValue and Text follow each other.</summary>
    Public Class BaseEdit
        Inherits Control
        Protected Friend ReadOnly Box As New TextBox With {.Dock = DockStyle.Fill}
        Protected ReadOnly ButtonBar As New Panel With {.Dock = DockStyle.Right, .Width = 0}
        Protected ReadOnly Props As RepositoryItem
        Private _value As Object
        Private _sync As Boolean
        Public Property EnterMoveNextControl As Boolean
        ''' <summary>
        ''' MenuManager is stored but never used in this stub. In DevExpress it supplies the
        ''' editor's context menus.
        ''' </summary>
        Public Property MenuManager As Object
        Public Event EditValueChanged As EventHandler

        Public Sub New()
            Props = CreateProperties()
            Controls.Add(Box) : Controls.Add(ButtonBar)
            Size = New Size(100, 20)
            AddHandler Props.Changed, Sub() ApplyProperties()
            AddHandler Box.TextChanged, AddressOf BoxTextChanged
            AddHandler Box.KeyDown, AddressOf BoxKeyDown
            AddHandler Box.KeyPress, Sub(s, e) OnKeyPress(e)
            AddHandler Box.KeyUp, Sub(s, e) OnKeyUp(e)
        End Sub

        Protected Overridable Function CreateProperties() As RepositoryItem
            Return New RepositoryItem
        End Function

        Public Overrides Property Text As String
            Get
                Return If(Box Is Nothing, MyBase.Text, Box.Text)
            End Get
            Set(value As String)
                If Box Is Nothing Then
                    MyBase.Text = value
                ElseIf Box.Text <> If(value, "") Then
                    Box.Text = value
                ElseIf SetValue(TextToValue(Box.Text)) Then
                    OnTextChanged(EventArgs.Empty)
                End If
            End Set
        End Property

        ''' <summary>The editor's value; its text shows it. A change raises EditValueChanged and TextChanged (as typing does).</summary>
        Public Property EditValue As Object
            Get
                Return _value
            End Get
            Set(value As Object)
                value = Normalize(value)
                Dim before = Box.Text
                _sync = True
                Try
                    Box.Text = ValueToText(value)
                Finally
                    _sync = False
                End Try
                If SetValue(value) AndAlso Box.Text = before Then OnTextChanged(EventArgs.Empty)
            End Set
        End Property

        Private Function SetValue(v As Object) As Boolean
            If Object.Equals(v, _value) Then Return False
            _value = v
            OnEditValueChanged(EventArgs.Empty)
            Return True
        End Function

        Protected Overridable Sub OnEditValueChanged(e As EventArgs)
            RaiseEvent EditValueChanged(Me, e)
        End Sub

        Private Sub BoxTextChanged(sender As Object, e As EventArgs)
            If Not _sync Then SetValue(TextToValue(Box.Text))
            OnTextChanged(e)
        End Sub

        ''' <summary>Shows EditValue again (after settings that change its display).</summary>
        Protected Sub RefreshText()
            _sync = True
            Try
                Box.Text = ValueToText(_value)
            Finally
                _sync = False
            End Try
        End Sub

        Protected Overridable Function Normalize(value As Object) As Object
            Return value
        End Function

        Protected Overridable Function ValueToText(value As Object) As String
            If value Is Nothing OrElse IsDBNull(value) Then Return ""
            Dim f = If(TryCast(Props, RepositoryItemTextEdit)?.ValueFormat, "")
            If f <> "" AndAlso TypeOf value Is IFormattable Then Return DirectCast(value, IFormattable).ToString(f, Nothing)
            Return value.ToString()
        End Function

        Protected Overridable Function TextToValue(text As String) As Object
            Dim p = TryCast(Props, RepositoryItemTextEdit)
            Dim d As Decimal
            If p IsNot Nothing AndAlso p.IsNumeric AndAlso Decimal.TryParse(text, d) Then Return d
            Return text
        End Function

        Protected Overridable Sub ApplyProperties()
            Box.ReadOnly = Props.ReadOnly
            Dim a = Props.Appearance
            If Not a.BackColor.IsEmpty Then Box.BackColor = a.BackColor
            If Not a.ForeColor.IsEmpty Then Box.ForeColor = a.ForeColor
            If a.Font IsNot Nothing Then Box.Font = a.Font
            Select Case a.TextOptions.HAlignment
                Case HorzAlignment.Far : Box.TextAlign = HorizontalAlignment.Right
                Case HorzAlignment.Center : Box.TextAlign = HorizontalAlignment.Center
            End Select
            Dim t = TryCast(Props, RepositoryItemTextEdit)
            If t IsNot Nothing Then
                If t.MaxLength > 0 Then Box.MaxLength = t.MaxLength
                Box.CharacterCasing = t.CharacterCasing
            End If
        End Sub

        Protected Overrides Sub OnCreateControl()
            MyBase.OnCreateControl()
            ApplyProperties()
        End Sub

        Protected Overrides Sub OnBackColorChanged(e As EventArgs)
            MyBase.OnBackColorChanged(e)
            Box.BackColor = BackColor
        End Sub

        Protected Overrides Sub OnForeColorChanged(e As EventArgs)
            MyBase.OnForeColorChanged(e)
            Box.ForeColor = ForeColor
        End Sub

        Protected Overrides Sub OnGotFocus(e As EventArgs)
            MyBase.OnGotFocus(e)
            Box.Focus()
        End Sub

        Private Sub BoxKeyDown(sender As Object, e As KeyEventArgs)
            OnKeyDown(e)
            If Not e.Handled Then ProcessEditorKey(e)
            If Not e.Handled AndAlso e.KeyData = Keys.Enter AndAlso EnterMoveNextControl AndAlso Parent IsNot Nothing Then
                Parent.SelectNextControl(Me, True, True, True, True)
                e.Handled = True : e.SuppressKeyPress = True
            End If
        End Sub

        Protected Overridable Sub ProcessEditorKey(e As KeyEventArgs)
        End Sub

        ''' <summary>Shows content in a borderless window under the editor (Escape or leaving it closes it).</summary>
        Protected Function ShowPopup(content As Control) As Form
            Dim pf As New Form With {.FormBorderStyle = FormBorderStyle.None, .ShowInTaskbar = False, .StartPosition = FormStartPosition.Manual,
                                     .Location = PointToScreen(New Point(0, Height)), .ClientSize = content.Size, .KeyPreview = True}
            pf.Controls.Add(content)
            AddHandler pf.Deactivate, Sub() pf.Close()
            AddHandler pf.KeyDown, Sub(s, e)
                                       If e.KeyCode = Keys.Escape Then pf.Close()
                                   End Sub
            pf.Show(FindForm())
            Return pf
        End Function
    End Class

    Public Class TextEdit
        Inherits BaseEdit
        Public ReadOnly Property Properties As RepositoryItemTextEdit
            Get
                Return DirectCast(Props, RepositoryItemTextEdit)
            End Get
        End Property
        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemTextEdit
        End Function
    End Class

    ''' <summary>A TextEdit with Properties.Buttons; a click (or the button's shortcut key, F4 for the first) raises ButtonClick.</summary>
    Public Class ButtonEdit
        Inherits TextEdit
        Public Event ButtonClick(sender As Object, e As ButtonPressedEventArgs)

        Public Shadows ReadOnly Property Properties As RepositoryItemButtonEdit
            Get
                Return DirectCast(Props, RepositoryItemButtonEdit)
            End Get
        End Property
        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemButtonEdit
        End Function

        Protected Overrides Sub ApplyProperties()
            MyBase.ApplyProperties()
            ButtonBar.Controls.Clear()
            Dim w = 0
            For Each b In Properties.Buttons
                If Not b.Visible Then Continue For
                ' A button Width over 24 is cut to 24 here, and 0 becomes 20. DevExpress draws the
                ' button at its set Width.
                Dim btn As New GlyphButton With {.Text = b.Glyph, .Enabled = b.Enabled, .Dock = DockStyle.Right, .Width = If(b.Width > 0, Math.Min(b.Width, 24), 20), .Tag = b}
                AddHandler btn.Click, Sub() OnButtonPressed(b)
                ButtonBar.Controls.Add(btn)
                w += btn.Width
            Next
            ButtonBar.Width = w
        End Sub

        ''' <summary>Raises ButtonClick for Properties.Buttons(index) as the user's click on it would.</summary>
        Public Sub PerformClick(index As Integer)
            If Enabled Then OnButtonPressed(Properties.Buttons(index))
        End Sub

        Protected Overridable Sub OnButtonPressed(button As EditorButton)
            Dim e As New ButtonPressedEventArgs(button)
            RaiseEvent ButtonClick(Me, e)
            Properties.RaiseButtonClick(Me, e)
        End Sub

        Protected Overrides Sub ProcessEditorKey(e As KeyEventArgs)
            Dim b = Properties.Buttons.ForKey(e.KeyData)
            If b Is Nothing Then Return
            e.Handled = True : e.SuppressKeyPress = True
            OnButtonPressed(b)
        End Sub
    End Class

    ''' <summary>An editor button: a raised box with its glyph text.</summary>
    Friend Class GlyphButton
        Inherits Control
        Public Sub New()
            SetStyle(ControlStyles.Selectable, False)
            SetStyle(ControlStyles.ResizeRedraw, True)
        End Sub
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            ControlPaint.DrawButton(e.Graphics, ClientRectangle, If(Enabled, ButtonState.Normal, ButtonState.Inactive))
            TextRenderer.DrawText(e.Graphics, Text, Font, ClientRectangle, If(Enabled, SystemColors.ControlText, SystemColors.GrayText),
                                  TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
        End Sub
    End Class

    ''' <summary>EditValue is a Date or Nothing ("" and Nothing clear it); the button opens a calendar.</summary>
    Public Class DateEdit
        Inherits ButtonEdit
        Public Shadows ReadOnly Property Properties As RepositoryItemDateEdit
            Get
                Return DirectCast(Props, RepositoryItemDateEdit)
            End Get
        End Property
        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemDateEdit
        End Function

        Protected Overrides Function Normalize(value As Object) As Object
            If value Is Nothing OrElse IsDBNull(value) OrElse TypeOf value Is Date Then Return value
            Return TextToValue(value.ToString())
        End Function
        Protected Overrides Function ValueToText(value As Object) As String
            If TypeOf value IsNot Date Then Return ""
            Dim f = Properties.DisplayFormat.FormatString
            Return CDate(value).ToString(If(f <> "", f, "d"))
        End Function
        Protected Overrides Function TextToValue(text As String) As Object
            Dim d As Date
            If Date.TryParse(text, d) Then Return d
            Return Nothing
        End Function

        ''' <summary>
        ''' Every button of a DateEdit opens the calendar here, and ButtonClick is not raised
        ''' because the base method is not called. In DevExpress only the drop-down button opens the
        ''' popup, and other buttons raise ButtonClick.
        ''' </summary>
        Protected Overrides Sub OnButtonPressed(button As EditorButton)
            Dim cal As New MonthCalendar With {.MaxSelectionCount = 1, .Font = SystemFonts.MenuFont}
            If TypeOf EditValue Is Date Then cal.SetDate(CDate(EditValue))
            Dim pf = ShowPopup(cal)
            AddHandler cal.DateSelected, Sub(s, e)
                                             EditValue = e.Start
                                             pf.Close()
                                             Box.Focus()
                                         End Sub
        End Sub
    End Class

    ''' <summary>Shows the DisplayMember of the DataSource row whose ValueMember equals EditValue; the button lists the rows.</summary>
    Public Class LookUpEdit
        Inherits ButtonEdit
        Public Sub New()
            Box.ReadOnly = True
        End Sub
        Public Shadows ReadOnly Property Properties As RepositoryItemLookUpEdit
            Get
                Return DirectCast(Props, RepositoryItemLookUpEdit)
            End Get
        End Property
        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemLookUpEdit
        End Function

        Protected Overrides Sub ApplyProperties()
            MyBase.ApplyProperties()
            Box.ReadOnly = True
            Box.BackColor = If(BackColor = DefaultBackColor, SystemColors.Window, BackColor)
            RefreshText()
        End Sub
        Protected Overrides Function ValueToText(value As Object) As String
            Return Properties.GetDisplayText(value)
        End Function
        Protected Overrides Function TextToValue(text As String) As Object
            Dim e = Properties.Entries().FirstOrDefault(Function(x) x.Value = text)
            Return If(text = "", Nothing, e.Key)
        End Function

        ''' <summary>
        ''' As with DateEdit, any button opens the list here and ButtonClick is never raised.
        ''' DevExpress opens the popup only from the drop-down button.
        ''' </summary>
        Protected Overrides Sub OnButtonPressed(button As EditorButton)
            If Properties.ReadOnly Then Return
            Dim entries = Properties.Entries()
            Dim lb As New ListBox With {.IntegralHeight = False, .Width = Math.Max(Width, 120), .Font = Font}
            lb.Height = Math.Min(240, Math.Max(1, entries.Count) * lb.ItemHeight + 6)
            For Each e In entries : lb.Items.Add(e.Value) : Next
            Dim pf = ShowPopup(lb)
            Dim choose = Sub()
                             If lb.SelectedIndex >= 0 Then EditValue = entries(lb.SelectedIndex).Key
                             pf.Close()
                             Box.Focus()
                         End Sub
            AddHandler lb.MouseClick, Sub() choose()
            AddHandler lb.KeyDown, Sub(s, e)
                                       If e.KeyCode = Keys.Enter Then choose()
                                   End Sub
        End Sub
    End Class

    ''' <summary>A check box; EditValue is its Boolean.</summary>
    Public Class CheckEdit
        Inherits BaseEdit
        Private ReadOnly Check As New CheckBox With {.Dock = DockStyle.Fill}
        Public Event CheckedChanged As EventHandler

        Public Sub New()
            Box.Visible = False
            Controls.Add(Check)
            EditValue = False
            AddHandler Check.CheckedChanged, Sub() EditValue = Check.Checked
            AddHandler Check.KeyDown, Sub(s, e) OnKeyDown(e)
        End Sub
        Public ReadOnly Property Properties As RepositoryItemCheckEdit
            Get
                Return DirectCast(Props, RepositoryItemCheckEdit)
            End Get
        End Property
        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemCheckEdit
        End Function

        Public Property Checked As Boolean
            Get
                Return CBool(EditValue)
            End Get
            Set(value As Boolean)
                EditValue = value
            End Set
        End Property

        Protected Overrides Function Normalize(value As Object) As Object
            ' EditValue is always forced to a Boolean here, so Nothing and DBNull become False.
            ' DevExpress's CheckEdit can keep a null (grayed) state and map custom ValueChecked
            ' and ValueUnchecked values, neither of which this stub supports.
            Return value IsNot Nothing AndAlso Not IsDBNull(value) AndAlso CBool(value)
        End Function
        Protected Overrides Function ValueToText(value As Object) As String
            Return ""
        End Function
        Protected Overrides Function TextToValue(text As String) As Object
            Return EditValue
        End Function

        Protected Overrides Sub OnEditValueChanged(e As EventArgs)
            If Check IsNot Nothing Then Check.Checked = CBool(EditValue)
            MyBase.OnEditValueChanged(e)
            RaiseEvent CheckedChanged(Me, e)
        End Sub

        Protected Overrides Sub ApplyProperties()
            MyBase.ApplyProperties()
            Check.Text = Properties.Caption
            Check.AutoCheck = Not Properties.ReadOnly
            Check.ForeColor = ForeColor
        End Sub

        Protected Overrides Sub OnGotFocus(e As EventArgs)
            Check.Focus()
        End Sub
    End Class

    ''' <summary>A Label that sizes to its text; Appearance font and colours apply.</summary>
    Public Class LabelControl
        Inherits Label
        Public ReadOnly Property Appearance As New AppearanceObject
        ''' <summary>
        ''' AutoSizeMode is stored but never read in this stub. The label always auto-sizes
        ''' horizontally through Label.AutoSize, whereas DevExpress's LabelControl can wrap text and
        ''' grow vertically.
        ''' </summary>
        Public Property AutoSizeMode As LabelAutoSizeMode

        Public Sub New()
            AutoSize = True
            AddHandler Appearance.Changed, Sub()
                                               If Appearance.Font IsNot Nothing Then Font = Appearance.Font
                                               If Not Appearance.ForeColor.IsEmpty Then ForeColor = Appearance.ForeColor
                                               If Not Appearance.BackColor.IsEmpty Then BackColor = Appearance.BackColor
                                           End Sub
        End Sub
    End Class

    ''' <summary>A panel with a caption bar (its Text) above its children.</summary>
    Public Class GroupControl
        Inherits Panel
        Implements ISupportInitialize
        Private Const CaptionHeight As Integer = 22
        Private _showCaption As Boolean = True
        Public ReadOnly Property CaptionImageOptions As New ImageOptions
        ''' <summary>
        ''' CaptionLocation, GroupStyle, CustomHeaderButtonsLocation and CaptionImageOptions are
        ''' never read here. The caption is always a text band along the top edge, whereas
        ''' DevExpress can place it on another side and show the caption image.
        ''' </summary>
        Public Property CaptionLocation As Locations
        Public Property GroupStyle As GroupStyle
        Public Property CustomHeaderButtonsLocation As GroupElementLocation

        Public Sub New()
            SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer, True)
            Padding = New Padding(1, CaptionHeight, 1, 1)
        End Sub

        Public Property ShowCaption As Boolean
            Get
                Return _showCaption
            End Get
            Set(value As Boolean)
                _showCaption = value
                Padding = New Padding(1, If(value, CaptionHeight, 1), 1, 1)
                Invalidate()
            End Set
        End Property

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            e.Graphics.DrawRectangle(SystemPens.ControlDark, 0, 0, Width - 1, Height - 1)
            If Not _showCaption Then Return
            Using b As New SolidBrush(Color.FromArgb(222, 228, 238)), f As New Font(Font, FontStyle.Bold)
                e.Graphics.FillRectangle(b, 1, 1, Width - 2, CaptionHeight - 2)
                TextRenderer.DrawText(e.Graphics, Text, f, New Rectangle(6, 1, Width - 12, CaptionHeight - 2), ForeColor, TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis)
            End Using
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class SplitGroupPanel
        Inherits Panel
        Implements ISupportInitialize
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>Panel1 and Panel2 with a splitter between; Horizontal = False stacks them, SplitterPosition is Panel1's size.</summary>
    Public Class SplitContainerControl
        Inherits Control
        Implements ISupportInitialize
        Private ReadOnly _splitter As New Splitter
        Private _horizontal As Boolean = True
        Public ReadOnly Property Panel1 As New SplitGroupPanel
        Public ReadOnly Property Panel2 As New SplitGroupPanel With {.Dock = DockStyle.Fill}

        Public Sub New()
            Controls.Add(Panel2) : Controls.Add(_splitter) : Controls.Add(Panel1)
            Horizontal = True
        End Sub

        Public Property Horizontal As Boolean
            Get
                Return _horizontal
            End Get
            Set(value As Boolean)
                _horizontal = value
                Panel1.Dock = If(value, DockStyle.Left, DockStyle.Top)
                _splitter.Dock = Panel1.Dock
            End Set
        End Property

        Public Property SplitterPosition As Integer
            Get
                Return If(_horizontal, Panel1.Width, Panel1.Height)
            End Get
            Set(value As Integer)
                If _horizontal Then Panel1.Width = value Else Panel1.Height = value
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraTab
    Public Class XtraTabPage
        Inherits TabPage
        Public ReadOnly Property ImageOptions As New ImageOptions
    End Class

    Public Class XtraTabControl
        Inherits TabControl
        Implements ISupportInitialize
        Private _pending As XtraTabPage
        ''' <summary>
        ''' BorderStyle and BorderStylePage are stored but ignored in this stub. The standard
        ''' TabControl border is always drawn.
        ''' </summary>
        Public Property BorderStyle As BorderStyles
        Public Property BorderStylePage As BorderStyles

        Public Property SelectedTabPage As XtraTabPage
            Get
                Return TryCast(SelectedTab, XtraTabPage)
            End Get
            Set(value As XtraTabPage)
                If TabPages.Contains(value) Then SelectedTab = value Else _pending = value
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            If _pending IsNot Nothing AndAlso TabPages.Contains(_pending) Then SelectedTab = _pending
            _pending = Nothing
        End Sub
    End Class
End Namespace
