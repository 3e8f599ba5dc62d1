Public Class MDConstants
    Public Const APP_TITLE As String = "MarkDown Reader LT"
    Public Const APP_SITE_URL As String = "http://www.product-site.example/"
    Public Shared APP_VERSION As String = "v" & My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor & "." & My.Application.Info.Version.Revision
End Class
