''' <summary>
''' Display settings for one log row; a parameterless instance keeps black text on white, an empty
''' description and image index -1.
''' </summary>
Public Class Cls_SatirOZellik
    ''' <summary>
    ''' olay yakalandıgında yazı tipinin rengini belirleyen private değişken
    ''' </summary>
    Private Cls_Renk_Yazi As Color = Color.Black
    ''' <summary>
    ''' olay yakalandıgında arkaplan rengini belirleyen private değişken
    ''' </summary>
    Private Cls_Renk_ArkaAlan As Color = Color.White

    ''' <summary>
    ''' Empty rather than Nothing, so Tanim returns a string even when it was never set.
    ''' </summary>
    Private Cls_Tanim As String = String.Empty


    ''' <summary>
    ''' kayıt satır image index numarası
    ''' </summary>
    Private Cls_ImgIndex As Short = -1
    

 
    ''' <summary>
    ''' olay yakalandıgında yazı tipinin rengini belirler
    ''' </summary>
    Property Renk_Yazi() As Color
        Get
            Return Cls_Renk_Yazi
        End Get
        Set(ByVal value As Color)
            Cls_Renk_Yazi = value
        End Set
    End Property

    ''' <summary>
    ''' olay yakalandıgında arkaplan rengini belirler
    ''' </summary>
    Property Renk_ArkaAlan() As Color
        Get
            Return Cls_Renk_ArkaAlan
        End Get
        Set(ByVal value As Color)
            Cls_Renk_ArkaAlan = value
        End Set
    End Property

    Property Tanim() As String
        Get
            Return Cls_Tanim
        End Get
        Set(ByVal value As String)
            Cls_Tanim = value
        End Set
    End Property

 
    ''' <summary>
    ''' Kayıt Satır Image Index numarası
    ''' </summary>
    Property ImgIndex() As Short
        Get
            Return Cls_ImgIndex
        End Get
        Set(ByVal value As Short)
            Cls_ImgIndex = value
        End Set
    End Property

    ''' <summary>
    ''' Varsayılan Nesneyi Oluşturur.
    ''' </summary>
    Sub New()
    End Sub

    ''' <summary>
    ''' Belirtilen parametreleri kullanarak yeni bir SatirOzelligi oluşturur.
    ''' </summary>
    Sub New(ByVal _kriter As String, ByVal _yazirengi As Color, ByVal _arkaalanrengi As Color, ByVal _imgindex As Short)

        ' The _kriter argument is stored as Tanim; fields are assigned directly, so no property
        ' setter runs.
        Cls_Renk_ArkaAlan = _arkaalanrengi
        Cls_Renk_Yazi = _yazirengi
        Cls_Tanim = _kriter
        Cls_ImgIndex = _imgindex

    End Sub

End Class
