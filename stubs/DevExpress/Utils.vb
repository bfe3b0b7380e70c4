' Stands in for DevExpress: DevExpress.Utils, DevExpress.Data and DevExpress.LookAndFeel (appearance
' holders, shortcuts, format info and the small enums the designers set).
Imports System.ComponentModel

Namespace DevExpress.Utils
    ''' <summary>
    ''' Enums and plain property holders. Their only behaviour is that FormatInfo invokes Changed
    ''' and AppearanceObject raises Changed after each set of their format, font or colour
    ''' properties, so an owner can reapply them at once. Edits to Options or TextOptions notify
    ''' nobody.
    ''' </summary>
    Public Enum DefaultBoolean : [Default] : [True] : [False] : End Enum
    Public Enum HorzAlignment : [Default] : Near : Center : Far : End Enum
    Public Enum FormatType : None : Numeric : DateTime : Custom : End Enum
    Public Enum ToolTipAnchor : [Default] : End Enum
    Public Enum GroupStyle : [Default] : Title : Light : End Enum
    Public Enum GroupElementLocation : [Default] : AfterText : End Enum
    Public Enum Locations : [Default] : Top : Bottom : Left : Right : End Enum

    ''' <summary>A key combination (EditorButton.Shortcut).</summary>
    Public Class KeyShortcut
        Public ReadOnly Property Key As Keys
        Public Sub New(key As Keys)
            Me.Key = key
        End Sub
    End Class

    ''' <summary>A display format; Changed lets a grid column show a new format at once.</summary>
    Public Class FormatInfo
        Friend Changed As Action
        Private _string As String = ""
        Private _type As FormatType
        Public Property FormatString As String
            Get
                Return _string
            End Get
            Set(value As String)
                _string = If(value, "") : Changed?.Invoke()
            End Set
        End Property
        Public Property FormatType As FormatType
            Get
                Return _type
            End Get
            Set(value As FormatType)
                _type = value : Changed?.Invoke()
            End Set
        End Property
    End Class
    Public Class TextOptions : Public Property HAlignment As HorzAlignment : End Class
    Public Class AppearanceOptions
        Public Property UseFont As Boolean
        Public Property UseForeColor As Boolean
        Public Property UseBackColor As Boolean
        Public Property UseTextOptions As Boolean
    End Class

    ''' <summary>Images of an item, button, page, group caption or form (placeholders only show).</summary>
    Public Class ImageOptions
        Public Property Image As Image
        Public Property LargeImage As Image
        Public Property Icon As Icon
    End Class

    ''' <summary>Font and colours; Changed lets the owning control apply them.</summary>
    Public Class AppearanceObject
        Private _font As Font
        Private _fore As Color
        Private _back As Color
        Friend Event Changed As EventHandler
        Public ReadOnly Property Options As New AppearanceOptions
        Public ReadOnly Property TextOptions As New TextOptions
        Public Property Font As Font
            Get
                Return _font
            End Get
            Set(value As Font)
                _font = value : RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property
        Public Property ForeColor As Color
            Get
                Return _fore
            End Get
            Set(value As Color)
                _fore = value : RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property
        Public Property BackColor As Color
            Get
                Return _back
            End Get
            Set(value As Color)
                _back = value : RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property
    End Class

    Public Class SerializableAppearanceObject : Inherits AppearanceObject : End Class
End Namespace

Namespace DevExpress.LookAndFeel
    Public Class DXSkinColors
        Public Class ForeColors
            Public Shared ReadOnly Property Critical As Color = Color.Firebrick
        End Class
    End Class
End Namespace

Namespace DevExpress.Data
    Public Enum SummaryItemType : Sum : Count : End Enum

    Public Class SelectionChangedEventArgs : Inherits EventArgs
        Public ReadOnly Property Action As CollectionChangeAction
        Public ReadOnly Property ControllerRow As Integer
        Public Sub New(action As CollectionChangeAction, controllerRow As Integer)
            Me.Action = action : Me.ControllerRow = controllerRow
        End Sub
    End Class
End Namespace

Namespace DevExpress.Data.Mask
    ''' <summary>Named by MaskSettings.Set("MaskManagerType", ...): marks an editor as numeric.</summary>
    Public Class NumericMaskManager : End Class
End Namespace
