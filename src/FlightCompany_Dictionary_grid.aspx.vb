Imports System.Web.UI.WebControls

''' <summary>
''' Creates a grid page object when the page loads, makes it CurrentPage while it initializes and
''' runs, then disposes it on unload and restores the previous CurrentPage.
''' </summary>
Public Class FlightCompanyDictionarygrid
    Inherits AspNetMaker9_Travel_System_Centralized

    Public FlightCompanyDictionary_grid As cFlightCompanyDictionary_grid

    ' Page_Load
    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        FlightCompanyDictionary_grid = New cFlightCompanyDictionary_grid(Me)

        ' Page init (after object created)
        MasterPage = CurrentPage
        ' The prior CurrentPage is kept in MasterPage so Page_Unload can put it back after the
        ' grid's Page_Init and Page_Main.
        CurrentPage = FlightCompanyDictionary_grid
        FlightCompanyDictionary_grid.Page_Init()
        Response.Buffer = True

        ' Page main
        FlightCompanyDictionary_grid.Page_Main()
    End Sub

    ' Page_Unload
    Protected Sub Page_Unload(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Stays Nothing if Page_Load never assigned the grid.
        If FlightCompanyDictionary_grid IsNot Nothing Then FlightCompanyDictionary_grid.Dispose()

        ' This runs even when the grid was never created, putting back the page saved in
        ' Page_Load.
        CurrentPage = MasterPage
    End Sub
End Class
