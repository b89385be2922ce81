Imports System.ComponentModel
Imports com.ixrivik.janet
Imports com.ixrivik.hello

' Standard Janet imports
Public Class MainForm
	Inherits System.Windows.Forms.Form

	'Constants for naming the Home class and JNDI name.  
	'These can be changed based on needs dictated by the Client/Server.
	Private Const HOME_CLASS As String = "com.ixrivik.hello.HelloJanetHome"
	''' <summary>
	''' The load-time lookup passes this name together with HOME_CLASS to find the home.
	''' </summary>
	Private Const JNDI As String = "java:comp/env/ejb/hellojanet"

	Private home As HelloJanetHome
	Private helloJanetRemote As HelloJanet

	Public Sub New()
		' This call is required by the Windows Form Designer.
		InitializeComponent()

	End Sub

	''' <summary>
	''' The main entry point for the application.
	''' </summary>
	<STAThread()> _
	Public Shared Sub Main()
		Application.Run(New MainForm)
	End Sub

	Private Sub MainForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
		'' Configure the client.
		System.Runtime.Remoting.RemotingConfiguration.Configure("remoting_http.config") '  remoting_tcp.config for TCP configuration.
		'' This Client uses a HTTP to Janet proxy that passes the method calls to Janet.
		'' Other connection types can be used as well such as TCP/IP 
		Dim jndiContext As New JNDIContext()
		' Remoting is configured first so this lookup goes through the channels named in that
		' file. Submit relies on home being set here.
		Me.home = CType(jndiContext.Lookup(MainForm.HOME_CLASS, MainForm.JNDI), HelloJanetHome)
	End Sub

	Private Sub btnOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOK.Click
		' Each click creates its own bean and removes it after the single call, so no bean is held
		' between clicks.
		Me.helloJanetRemote = Me.home.create()
		Try
			MsgBox("Borland Application Server EJB says: " & Me.helloJanetRemote.hello(Me.tbName.Text))
		Finally
			Me.helloJanetRemote.remove()
		End Try
	End Sub
End Class
