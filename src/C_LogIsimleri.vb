''' <summary>
''' Wraps one event log display name in an object, so the reader can return the available logs as a
''' list.
''' </summary>
Public Class C_LogIsimleri
    Private Cls_Logismi As String
    Property Logismi() As String
        Get
            Return Cls_Logismi
        End Get
        Set(ByVal value As String)
            Cls_Logismi = value
        End Set
    End Property

    Sub New(ByVal _Logismi As String)
        Me.Logismi = _Logismi
    End Sub


    Sub New()
    End Sub
End Class
