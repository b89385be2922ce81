Imports System.IO
Imports System.Reflection
Imports org.jboss.docs.cmp.cd.interfaces

''' <summary>
''' Drives one form, in an application domain of its own whose base is the form's output folder,
''' so that each run configures remoting afresh from that folder's remoting_http.config.
''' </summary>
Public Class FormDriver
    Inherits MarshalByRefObject

    Private form As Form

    Public Shared Function Open(ByVal folder As String, ByVal typeName As String) As FormDriver
        Dim setup As New AppDomainSetup With {.ApplicationBase = folder}
        Dim domain As AppDomain = AppDomain.CreateDomain(typeName, Nothing, setup)
        Dim driver As FormDriver = CType(domain.CreateInstanceFromAndUnwrap(GetType(FormDriver).Assembly.Location, GetType(FormDriver).FullName), FormDriver)
        Directory.SetCurrentDirectory(folder)
        driver.Show(typeName)
        Return driver
    End Function

    ''' <summary>Shows the form, which runs its Load handler.</summary>
    Private Sub Show(ByVal typeName As String)
        form = CType(Activator.CreateInstance(Type.GetType(typeName, True)), Form)
        form.Show()
    End Sub

    Public Sub Fill(ByVal control As String, ByVal text As String)
        form.Controls(control).Text = text
    End Sub

    ''' <summary>Clicks a button and returns what the message box it opened said, after closing that box.</summary>
    Public Function Click(ByVal button As String) As String
        Dim said As String = Nothing
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   For Each box As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.GetType().Name = "MessageBoxForm").ToList()
                                       said = CStr(box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box))
                                       box.Close()
                                   Next
                               End Sub
        timer.Start()
        CType(form.Controls(button), Button).PerformClick()
        timer.Dispose()
        Return said
    End Function

    Public Function Items(ByVal list As String) As String()
        Return CType(form.Controls(list), ListBox).Items.Cast(Of String)().ToArray()
    End Function

    ''' <summary>The collection that the form's Load created on the server.</summary>
    Public Function Collection() As CDCollection
        Return CType(form.GetType().GetField("cdCollection", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(form), CDCollection)
    End Function

    Public Sub Close()
        form.Close()
    End Sub
End Class
