''' <summary>
''' Creates the main form the way the application's generated startup code does, by reflection on
''' its MyApplication type, then checks the shown form's title suffix, tab count, two removed tabs
''' and two button images.
''' </summary>
Public Class StartTests

    ''' <summary>
    ''' The main form as My.Application makes it at start: its OnCreateMainForm sets MainForm.
    ''' </summary>
    Friend Shared Function MainForm() As Migrador
        Dim tipo As Type = GetType(Migrador).Assembly.GetType("MelviLor.My.MyApplication")
        Dim app As Object = Activator.CreateInstance(tipo)
        Dim miembros As Reflection.BindingFlags = Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic
        ' Both members are non-public instance members, hence the binding flags; invoking
        ' OnCreateMainForm is what sets MainForm, which is read back next.
        tipo.GetMethod("OnCreateMainForm", miembros).Invoke(app, Nothing)
        Dim form As Migrador = CType(tipo.GetProperty("MainForm", miembros).GetValue(app), Migrador)
        form.Show()
        ' Lets the messages queued by Show run before callers read the form.
        Application.DoEvents()
        Return form
    End Function

    <Fact>
    Public Sub StartShowsVersionTenTabsAndButtonImages()
        Dim form As Migrador = MainForm()
        Try
            Assert.EndsWith(" - Version: " & GetType(Migrador).Assembly.GetName().Version.ToString(), form.Text)
            Assert.Equal(10, form.tbcPrincipal.TabPages.Count)
            Assert.DoesNotContain(form.tbpSeteos, form.tbcPrincipal.TabPages.Cast(Of TabPage))
            Assert.DoesNotContain(form.tbpDescuentosRecargos, form.tbcPrincipal.TabPages.Cast(Of TabPage))
            Assert.NotNull(form.btnCargarInfo.Image)
            Assert.NotNull(form.btnMigrarDatos.Image)
        Finally
            ' Runs even when an assertion fails.
            form.Close()
        End Try
    End Sub

End Class
