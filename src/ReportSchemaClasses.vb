''' <summary>
''' Holds a class name, a show flag and a number on roll, each behind a property over one private
''' field.
''' </summary>
Public Class ReportSchemaClasses

    Private StoredClassName As String
    Private StoredNoOnRoll As String
    Private StoredActive As String

    ''' <summary>
    ''' Isshow is backed by StoredActive and is kept as text, not as a Boolean.
    ''' </summary>
    Public Property Isshow() As String
        Get
            Return StoredActive
        End Get
        Set(ByVal value As String)
            StoredActive = value
        End Set
    End Property


    Public Property No_on_roll() As Int32
        Get
            Return StoredNoOnRoll
        End Get
        Set(ByVal value As Int32)
            StoredNoOnRoll = value
        End Set
    End Property

    Public Property ClassName() As String
        Get
            Return StoredClassName
        End Get
        Set(ByVal value As String)
            StoredClassName = value
        End Set
    End Property
End Class
