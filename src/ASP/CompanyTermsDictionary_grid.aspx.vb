' Creates the grid page object on load and makes it CurrentPage while it runs its init and main
' steps, then on unload disposes it and puts the earlier CurrentPage back.
Namespace ASP
Partial Public Class CompanyTermsDictionarygrid
    Inherits AspNetMaker9_Travel_System_Centralized
    Implements System.Web.SessionState.IRequiresSessionState

    Dim CompanyTermsDictionary_grid As cCompanyTermsDictionary_grid

    Protected ReadOnly Property Profile() As System.Web.Profile.DefaultProfile
        Get
            Return CType(Context.Profile, System.Web.Profile.DefaultProfile)
        End Get
    End Property

    Protected ReadOnly Property ApplicationInstance() As System.Web.HttpApplication
        Get
            Return Context.ApplicationInstance
        End Get
    End Property

#Region "Page_Load"

    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        CompanyTermsDictionary_grid = New cCompanyTermsDictionary_grid(Me)
        ' The previous CurrentPage is saved in MasterPage so Page_Unload can restore it
        ' afterwards.
        MasterPage = CurrentPage
        CurrentPage = CompanyTermsDictionary_grid
        ' Page init
        CompanyTermsDictionary_grid.Page_Init()

        ' Page main processing
        Response.Buffer = True
        ' Buffering is switched on before Page_Main, so any output it writes is buffered.
        CompanyTermsDictionary_grid.Page_Main()
    End Sub

#End Region

#Region "Page_Unload"

    Protected Sub Page_Unload(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The check skips Dispose when Page_Load never created the grid object.
        If Not CompanyTermsDictionary_grid Is Nothing Then
            CompanyTermsDictionary_grid.Dispose()
        End If
        CurrentPage = MasterPage
    End Sub

#End Region

End Class
End Namespace
