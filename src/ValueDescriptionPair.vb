''' <summary>
''' Immutable once built. Value and Description are set only through the constructor.
''' </summary>
Public Class ValueDescriptionPair
    Private m_Value As Object
    Private m_Description As String

    Public ReadOnly Property Value() As Object
        Get
            Return m_Value
        End Get
    End Property

    Public ReadOnly Property Description() As String
        Get
            Return m_Description
        End Get
    End Property

    Public Sub New(ByVal NewValue As Object, ByVal NewDescription As String)
        m_Value = NewValue
        m_Description = NewDescription
    End Sub

    ''' <summary>
    ''' Windows Forms list controls show ToString when no DisplayMember is set, so they display
    ''' Description while Value stays available.
    ''' </summary>
    Public Overrides Function ToString() As String
        Return m_Description
    End Function
End Class
