Option Strict On
Option Explicit On

Namespace ASP
    <System.Runtime.CompilerServices.CompilerGlobalScope()>
    Public Class emr_appointments_aspx
        Inherits Global.EMR_Appointments

        Private Shared __initialized As Boolean
        Private Shared __stringResource As Object
        Private Shared __fileDependencies As Object

        <System.Diagnostics.DebuggerNonUserCode()>
        Public Sub New()
            Me.AppRelativeVirtualPath = "~/EMR/Appointments.aspx"
            If Not __initialized Then
                __stringResource = Me.ReadStringResource()
                Dim dependencies(7) As String
                dependencies(0) = "~/EMR/Appointments.aspx"
                dependencies(1) = "~/EMR/DoctorHome.master"
                dependencies(2) = "~/EMR/DoctorHome.master.vb"
                dependencies(3) = "~/UIComponents/Alerts.ascx"
                dependencies(4) = "~/UIComponents/Alerts.ascx.vb"
                dependencies(5) = "~/UIComponents/ToolBar.ascx"
                dependencies(6) = "~/UIComponents/ToolBar.ascx.vb"
                dependencies(7) = "~/EMR/Appointments.aspx.vb"
                __fileDependencies = Me.GetWrappedFileDependencies(dependencies)
                __initialized = True
            End If
            Me.Server.ScriptTimeout = 30000000
        End Sub

        Protected Overrides ReadOnly Property SupportAutoEvents() As Boolean
            Get
                Return False
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControlContent1(ByVal __ctrl As System.Web.UI.Control)
            __ctrl.SetRenderMethodDelegate(New System.Web.UI.RenderMethod(AddressOf __RenderContent1))
        End Sub

        Private Sub __RenderContent1(ByVal __w As System.Web.UI.HtmlTextWriter, ByVal parameterContainer As System.Web.UI.Control)
            Me.WriteUTF8ResourceString(__w, 0, 13024, True)
            __w.Write(System.Web.HttpUtility.JavaScriptStringEncode(Request("CallFrom")))
            Me.WriteUTF8ResourceString(__w, 13024, 1843, True)
            __w.Write(System.Web.HttpUtility.JavaScriptStringEncode(Request("Ptno")))
            Me.WriteUTF8ResourceString(__w, 14867, 18674, True)
            __w.Write(Session("HoCode"))
            Me.WriteUTF8ResourceString(__w, 33541, 713, True)
            __w.Write(System.Web.HttpUtility.JavaScriptStringEncode(Request("CallFrom")))
            Me.WriteUTF8ResourceString(__w, 34254, 2069, True)
            __w.Write(Session("HoCode"))
            Me.WriteUTF8ResourceString(__w, 36323, 1323, True)
            __w.Write(Session("HoCode"))
            Me.WriteUTF8ResourceString(__w, 37646, 12058, True)
            __w.Write(System.Web.HttpUtility.JavaScriptStringEncode(Request("CallFrom")))
            Me.WriteUTF8ResourceString(__w, 49704, 560, True)
            __w.Write(System.Web.HttpUtility.JavaScriptStringEncode(Request("docode")))
            __w.Write("')" & vbCrLf & "            $(""#RightStatDiv"").show();" & vbCrLf & "            $(""#RightStatDiv"").css({ top: '50px' });" & vbCrLf & "            visitDate = '")
            __w.Write(System.Web.HttpUtility.JavaScriptStringEncode(Request("RVisitDate")))
            Me.WriteUTF8ResourceString(__w, 50264, 1670, True)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControlContent2(ByVal __ctrl As System.Web.UI.Control)
            __ctrl.SetRenderMethodDelegate(New System.Web.UI.RenderMethod(AddressOf __RenderContent2))
        End Sub

        Private Sub __RenderContent2(ByVal __w As System.Web.UI.HtmlTextWriter, ByVal parameterContainer As System.Web.UI.Control)
            Me.WriteUTF8ResourceString(__w, 51934, 1798, True)
            __w.Write(Date.Today.ToString("dd/MM/yyyy", System.Globalization.CultureInfo.InvariantCulture))
            Me.WriteUTF8ResourceString(__w, 53732, 7572, True)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControlTree(ByVal __ctrl As emr_appointments_aspx)
            __ctrl.MasterPageFile = "~/EMR/DoctorHome.master"
            Me.InitializeCulture()
            Me.AddContentTemplate("MasterHead", New System.Web.UI.CompiledTemplateBuilder(New System.Web.UI.BuildTemplateMethod(AddressOf __BuildControlContent1)))
            Me.AddContentTemplate("DoctorContentPlaceHolder", New System.Web.UI.CompiledTemplateBuilder(New System.Web.UI.BuildTemplateMethod(AddressOf __BuildControlContent2)))
            Dim parser As System.Web.UI.IParserAccessor = __ctrl
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & vbCrLf))
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & vbCrLf & vbCrLf & vbCrLf))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Protected Overrides Sub FrameworkInitialize()
            MyBase.FrameworkInitialize()
            Me.SetStringResourcePointer(__stringResource, 0)
            Me.__BuildControlTree(Me)
            Me.AddWrappedFileDependencies(__fileDependencies)
            Me.Request.ValidateInput()
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Public Overrides Function GetTypeHashCode() As Integer
            Return 1484605612
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Public Overrides Sub ProcessRequest(ByVal context As System.Web.HttpContext)
            MyBase.ProcessRequest(context)
        End Sub
    End Class
End Namespace
