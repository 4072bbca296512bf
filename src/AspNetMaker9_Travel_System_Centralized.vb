' Base class of the travel system's pages: the current page object and the one it replaced.
Public Class AspNetMaker9_Travel_System_Centralized
    Inherits System.Web.UI.Page

    Public MasterPage As Object
    Public CurrentPage As Object
End Class
