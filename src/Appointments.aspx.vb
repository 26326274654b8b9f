''' <summary>
''' Web page whose load handler only calls GenFunction's CheckSession; two read-only properties
''' expose the request's profile and application object cast to their typed forms.
''' </summary>
Public Class EMR_Appointments
    Inherits System.Web.UI.Page
    Implements System.Web.SessionState.IRequiresSessionState

    Protected ReadOnly Property Profile() As System.Web.Profile.DefaultProfile
        Get
            Return CType(Context.Profile, System.Web.Profile.DefaultProfile)
        End Get
    End Property

    Protected ReadOnly Property ApplicationInstance() As ASP.global_asax
        Get
            Return CType(Context.ApplicationInstance, ASP.global_asax)
        End Get
    End Property


    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        Dim Gf As New GenFunction
        ' Runs on every load, postbacks included, because no IsPostBack test guards it.
        Gf.CheckSession()

    End Sub
End Class
