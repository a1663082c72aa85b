''' <summary>
''' Holds one event log entry's source, time, message and entry type, filled either by the
''' four-argument constructor or property by property through the setters.
''' </summary>
Public Class C_EventLog
    Private Cls_Kaynak As String = String.Empty

    Property Kaynak() As String
        Get
            Return Cls_Kaynak
        End Get
        Set(ByVal value As String)
            Cls_Kaynak = value
        End Set
    End Property

    ''' <summary>
    ''' Has no initializer, so an object built with the parameterless constructor keeps the default
    ''' Date until Zaman is set.
    ''' </summary>
    Private Cls_Zaman As Date
    Property Zaman() As Date
        Get
            Return Cls_Zaman
        End Get
        Set(ByVal value As Date)
            Cls_Zaman = value
        End Set
    End Property

    Private Cls_Mesaj As String = String.Empty
    Property Mesaj() As String
        Get
            Return Cls_Mesaj
        End Get
        Set(ByVal value As String)
            Cls_Mesaj = value
        End Set
    End Property

    ''' <summary>
    ''' Stores the entry type as text; callers convert it before assigning.
    ''' </summary>
    Private Cls_EntryType As String = String.Empty
    Property Tipi() As String
        Get
            Return Cls_EntryType
        End Get
        Set(ByVal value As String)
            Cls_EntryType = value
        End Set
    End Property

    Sub New()
    End Sub

    Sub New(ByVal _Kaynak As String, ByVal _zaman As Date, ByVal _mesaj As String, ByVal _tipi As String)

        Me.Kaynak = _Kaynak
        Me.Zaman = _zaman
        Me.Mesaj = _mesaj
        Me.Tipi = _tipi


    End Sub
End Class
