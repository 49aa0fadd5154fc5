' The type of the visitor's profile (Context.Profile), which web.config gives no properties.
Public Class ProfileCommon
    Inherits System.Web.Profile.ProfileBase
End Class
