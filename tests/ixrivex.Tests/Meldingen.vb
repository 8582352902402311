Imports System.IO
Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Records what MsgBox tells the user. Under Mono a MsgBox is a modal
''' MessageBox+MessageBoxForm in Application.OpenForms with its text in the private field
''' msgbox_text; the timer ticks inside that modal loop, reads the text and closes the box.
''' </summary>
Friend Class Meldingen
    Implements IDisposable

    Friend ReadOnly Teksten As New List(Of String)
    Private WithEvents Klok As New Timer With {.Interval = 20}

    Friend Sub New()
        Klok.Start()
    End Sub

    Private Sub Klok_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Klok.Tick
        For Each venster As Form In Application.OpenForms.Cast(Of Form).ToList()
            If venster.GetType().Name = "MessageBoxForm" Then
                Dim veld As FieldInfo = venster.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                Teksten.Add(CStr(veld.GetValue(venster)))
                venster.Close()
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Klok.Dispose()
    End Sub
End Class

Friend Module Ui

    ''' <summary>Shows a new Form1 as the program does, started from its output folder, with the given method chosen.</summary>
    Friend Function NieuwForm(ByVal methode As String) As Form1
        Environment.CurrentDirectory = Path.Combine(StandIn.Wortel, "src", "ixrivex", "bin", "Debug")
        Dim form As New Form1()
        form.Show()
        form.combometh.SelectedItem = methode
        Application.DoEvents()
        Return form
    End Function

    ''' <summary>Selects the tab pages that hold the control, then clicks it and returns the messages shown.</summary>
    Friend Function Klik(ByVal knop As Button) As List(Of String)
        Dim ouder As Control = knop.Parent
        Do While ouder IsNot Nothing
            If TypeOf ouder Is TabPage Then CType(ouder.Parent, TabControl).SelectedTab = CType(ouder, TabPage)
            ouder = ouder.Parent
        Loop
        Application.DoEvents()
        Using meldingen As New Meldingen()
            knop.PerformClick()
            Application.DoEvents()
            Return meldingen.Teksten
        End Using
    End Function

    ''' <summary>Logs in as the user does and returns what the user is told.</summary>
    Friend Function Inloggen(ByVal form As Form1) As List(Of String)
        Dim meldingen As List(Of String) = Klik(form.btnLogin)
        Assert.NotEqual("", form.txtSessionId.Text)
        Return meldingen
    End Function
End Module
