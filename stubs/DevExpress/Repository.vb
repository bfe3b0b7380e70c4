' Stands in for DevExpress: DevExpress.XtraEditors.Controls and DevExpress.XtraEditors.Repository
' (editor buttons, repository items that carry an editor's settings, lookup data).
Imports System.ComponentModel
Imports System.Collections.ObjectModel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls

Namespace DevExpress.XtraEditors.Controls
    Public Enum ButtonPredefines : Glyph : Close : Left : Ellipsis : Combo : DropDown : End Enum
    Public Enum BorderStyles : [Default] : NoBorder : End Enum

    Public Class EditorButtonImageOptions : Inherits ImageOptions : End Class

    Public Class EditorButton
        Friend Owner As EditorButtonCollection
        Public Property Kind As ButtonPredefines = ButtonPredefines.Ellipsis
        Public Property Caption As String = ""
        Public Property Width As Integer = -1
        Public Property Enabled As Boolean = True
        Public Property Visible As Boolean = True
        Public Property IsLeft As Boolean
        Public Property ImageOptions As New EditorButtonImageOptions
        Public Property Shortcut As KeyShortcut
        Public Property ToolTip As String = ""
        Public Property Tag As Object

        ''' <summary>Position in the owner's Buttons (e.Button.Index).</summary>
        Public ReadOnly Property Index As Integer
            Get
                Return If(Owner Is Nothing, -1, Owner.IndexOf(Me))
            End Get
        End Property

        Public Sub New()
        End Sub
        Public Sub New(kind As ButtonPredefines)
            Me.Kind = kind
        End Sub
        ''' <summary>
        ''' The four appearance arguments, superTip and toolTipAnchor are ignored in this stub,
        ''' whereas the DevExpress constructor keeps them on the button.
        ''' </summary>
        Public Sub New(kind As ButtonPredefines, caption As String, width As Integer, enabled As Boolean, visible As Boolean, isLeft As Boolean,
                       imageOptions As EditorButtonImageOptions, shortcut As KeyShortcut, appearance As AppearanceObject, appearanceHovered As AppearanceObject,
                       appearancePressed As AppearanceObject, appearanceDisabled As AppearanceObject, toolTip As String, tag As Object, superTip As Object,
                       toolTipAnchor As ToolTipAnchor)
            Me.Kind = kind : Me.Caption = caption : Me.Width = width : Me.Enabled = enabled : Me.Visible = visible : Me.IsLeft = isLeft
            If imageOptions IsNot Nothing Then Me.ImageOptions = imageOptions
            Me.Shortcut = shortcut : Me.ToolTip = toolTip : Me.Tag = tag
        End Sub

        ''' <summary>Text drawn on the button (images are placeholders).</summary>
        Friend ReadOnly Property Glyph As String
            Get
                If Caption <> "" Then Return Caption
                Select Case Kind
                    Case ButtonPredefines.Combo, ButtonPredefines.DropDown : Return "▼"
                    Case ButtonPredefines.Close : Return "×"
                    Case ButtonPredefines.Left : Return "◄"
                    Case ButtonPredefines.Glyph : Return "•"
                    Case Else : Return "…"
                End Select
            End Get
        End Property

        Friend Function Matches(keyData As Keys) As Boolean
            Return Visible AndAlso Enabled AndAlso Shortcut IsNot Nothing AndAlso Shortcut.Key <> Keys.None AndAlso Shortcut.Key = keyData
        End Function
    End Class

    Public Class EditorButtonCollection : Inherits Collection(Of EditorButton)
        Friend Event Changed As EventHandler
        Public Sub AddRange(buttons As EditorButton())
            For Each b In buttons : Add(b) : Next
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As EditorButton)
            item.Owner = Me : MyBase.InsertItem(index, item) : RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index) : RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
        Protected Overrides Sub ClearItems()
            MyBase.ClearItems() : RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        ''' <summary>The visible button whose shortcut is keyData; F4 stands for the first visible button.</summary>
        Friend Function ForKey(keyData As Keys) As EditorButton
            Dim b = Me.FirstOrDefault(Function(x) x.Matches(keyData))
            If b Is Nothing AndAlso keyData = Keys.F4 Then b = Me.FirstOrDefault(Function(x) x.Visible AndAlso x.Enabled)
            Return b
        End Function
    End Class

    Public Class ButtonPressedEventArgs : Inherits EventArgs
        Public ReadOnly Property Button As EditorButton
        Public Sub New(button As EditorButton)
            Me.Button = button
        End Sub
    End Class

    Public Class LookUpColumnInfo
        Public Property FieldName As String = ""
        Public Property Caption As String = ""
        Public Sub New()
        End Sub
        Public Sub New(fieldName As String, caption As String)
            Me.FieldName = fieldName : Me.Caption = caption
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraEditors.Mask
    Public Class MaskProperties : Public Property UseMaskAsDisplayFormat As Boolean : Public Property EditMask As String = "" : End Class

    ''' <summary>Mask settings stored by name (MaskSettings.Set("mask", "n2")).</summary>
    Public Class MaskSettings
        Private ReadOnly _values As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
        Public Sub [Set](name As String, value As Object)
            _values(name) = value
        End Sub
        Public Function [Get](name As String) As Object
            Dim v As Object = Nothing
            _values.TryGetValue(name, v)
            Return v
        End Function
    End Class
End Namespace

Namespace DevExpress.XtraEditors.Repository
    ''' <summary>Settings of an editor; standalone editors keep one in Properties, grid columns point to one in ColumnEdit.</summary>
    Public Class RepositoryItem
        Inherits Component
        Implements ISupportInitialize
        Private _readOnly As Boolean
        Friend Event Changed As EventHandler
        Public Property Name As String = ""
        Public Property Tag As Object
        Public Property AutoHeight As Boolean = True
        Public Property NullText As String = ""
        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property DisplayFormat As New FormatInfo
        Public ReadOnly Property EditFormat As New FormatInfo

        Public Sub New()
            AddHandler Appearance.Changed, Sub() OnChanged()
        End Sub

        Public Property [ReadOnly] As Boolean
            Get
                Return _readOnly
            End Get
            Set(value As Boolean)
                _readOnly = value : OnChanged()
            End Set
        End Property

        Protected Friend Sub OnChanged()
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        ''' <summary>
        ''' Both do nothing in this stub, so each setter that calls OnChanged raises Changed at once
        ''' even during initialization; DevExpress holds back such updates until EndInit.
        ''' </summary>
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class RepositoryItemTextEdit : Inherits RepositoryItem
        Private _maxLength As Integer
        Private _casing As CharacterCasing
        Public ReadOnly Property Mask As New Mask.MaskProperties
        Public ReadOnly Property MaskSettings As New Mask.MaskSettings
        Public Property UseMaskAsDisplayFormat As Boolean

        Public Property MaxLength As Integer
            Get
                Return _maxLength
            End Get
            Set(value As Integer)
                _maxLength = value : OnChanged()
            End Set
        End Property

        Public Property CharacterCasing As CharacterCasing
            Get
                Return _casing
            End Get
            Set(value As CharacterCasing)
                _casing = value : OnChanged()
            End Set
        End Property

        ''' <summary>True when the mask makes the editor hold numbers (its EditValue is then a Decimal).</summary>
        Friend ReadOnly Property IsNumeric As Boolean
            Get
                Return MaskSettings.Get("MaskManagerType") Is GetType(DevExpress.Data.Mask.NumericMaskManager)
            End Get
        End Property

        ''' <summary>Format for showing a value: the numeric mask, else the display format.</summary>
        Friend ReadOnly Property ValueFormat As String
            Get
                Dim m = TryCast(MaskSettings.Get("mask"), String)
                If IsNumeric AndAlso m <> "" Then Return m
                Return If(DisplayFormat.FormatType <> FormatType.None, DisplayFormat.FormatString, "")
            End Get
        End Property
    End Class

    Public Class RepositoryItemButtonEdit : Inherits RepositoryItemTextEdit
        Public Event ButtonClick(sender As Object, e As ButtonPressedEventArgs)
        Public ReadOnly Property Buttons As New EditorButtonCollection
        Public Property ValidateOnEnterKey As Boolean

        Public Sub New()
            AddHandler Buttons.Changed, Sub() OnChanged()
        End Sub

        Friend Sub RaiseButtonClick(sender As Object, e As ButtonPressedEventArgs)
            RaiseEvent ButtonClick(sender, e)
        End Sub

        ''' <summary>Raises ButtonClick for Buttons(index) as a click on that button in a grid cell would.</summary>
        Public Sub PerformClick(index As Integer)
            RaiseButtonClick(Me, New ButtonPressedEventArgs(Buttons(index)))
        End Sub
    End Class

    Public Class RepositoryItemDateEdit : Inherits RepositoryItemButtonEdit
        Public ReadOnly Property CalendarTimeProperties As New RepositoryItemButtonEdit
        Public Property CalendarTimeEditing As DefaultBoolean
    End Class

    Public Class RepositoryItemLookUpEdit : Inherits RepositoryItemButtonEdit
        Private _source As Object
        Private _display As String = ""
        Private _value As String = ""
        Public ReadOnly Property Columns As New List(Of LookUpColumnInfo)

        Public Property DataSource As Object
            Get
                Return _source
            End Get
            Set(value As Object)
                _source = value : OnChanged()
            End Set
        End Property
        Public Property DisplayMember As String
            Get
                Return _display
            End Get
            Set(value As String)
                _display = If(value, "") : OnChanged()
            End Set
        End Property
        Public Property ValueMember As String
            Get
                Return _value
            End Get
            Set(value As String)
                _value = If(value, "") : OnChanged()
            End Set
        End Property

        ''' <summary>(value, display text) of each row of DataSource.</summary>
        Friend Function Entries() As List(Of KeyValuePair(Of Object, String))
            Dim list As New List(Of KeyValuePair(Of Object, String))
            ' Only a DataTable or DataView is read here, so any other source, such as a list or a
            ' BindingSource, gives no entries in this stub, while DevExpress lookups bind those
            ' too.
            Dim view = If(TypeOf _source Is DataTable, DirectCast(_source, DataTable).DefaultView, TryCast(_source, DataView))
            If view Is Nothing Then Return list
            Dim cols = view.Table.Columns
            For Each r As DataRowView In view
                Dim v = If(cols.Contains(_value), r(_value), Nothing)
                Dim d = If(cols.Contains(_display), r(_display), v)
                list.Add(New KeyValuePair(Of Object, String)(v, If(d Is Nothing, "", d.ToString())))
            Next
            Return list
        End Function

        ''' <summary>The DisplayMember of the row whose ValueMember equals value ("" when none).</summary>
        Public Function GetDisplayText(value As Object) As String
            For Each e In Entries()
                If SameValue(e.Key, value) Then Return e.Value
            Next
            Return ""
        End Function

        Friend Shared Function SameValue(a As Object, b As Object) As Boolean
            If a Is Nothing OrElse b Is Nothing OrElse IsDBNull(a) OrElse IsDBNull(b) Then Return False
            If a.Equals(b) Then Return True
            If TypeOf a IsNot String AndAlso TypeOf b IsNot String AndAlso Information.IsNumeric(a) AndAlso Information.IsNumeric(b) Then Return CDec(a) = CDec(b)
            Return String.Equals(a.ToString().Trim(), b.ToString().Trim(), StringComparison.OrdinalIgnoreCase)
        End Function
    End Class

    Public Class RepositoryItemCheckEdit : Inherits RepositoryItem
        Private _caption As String = ""
        Public Property GlyphAlignment As HorzAlignment
        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(value As String)
                _caption = value : OnChanged()
            End Set
        End Property
    End Class
End Namespace
