''' <summary>
''' Declares an ASP.NET user control that adds no members beyond those inherited from UserControl.
''' </summary>
Public Class controles_general_bocadillo
    Inherits System.Web.UI.UserControl
End Class
