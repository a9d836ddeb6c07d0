Imports System.Data
Imports vellatro

''' <summary>020 vellatro against the PostgreSQL database that .ci/run creates (020_vellatro/src/vellatro.sql).</summary>
Public Class VellatroTests

    Private Shared Function Navigator(ByVal f As Form, ByVal name As String) As BindingNavigator
        f.Show()
        Application.DoEvents()
        Return CType(f.Controls.Find(name, True)(0), BindingNavigator)
    End Function

    Private Shared Function Click(ByVal nav As BindingNavigator, ByVal item As String) As Boolean
        nav.Items(item).PerformClick()
        Application.DoEvents()
        Return True
    End Function

    ' Dolphinariats adds, edits and deletes a delphinarium; a quote in a value is stored as typed.
    <Fact>
    Public Sub DolphinariatsInsertUpdateDelete()
        Dim id = Guid.NewGuid().ToString("N")
        Dim stored = Function() As DataRow
                         Dim t As New dakota.DelphinariatsDataTable
                         Call New dakotaTableAdapters.DelphinariatsTableAdapter().Fill(t)
                         Return t.Select("InternalID = '" & id & "'").FirstOrDefault()
                     End Function
        Using f As New dolphinariats
            Dim nav = Navigator(f, "DelphinariatsBindingNavigator")
            Dim row = CType(nav.BindingSource.AddNew(), DataRowView)
            row("Delphinariat") = "O'Brien'); DROP TABLE ""Members""; --"
            row("InternalID") = id
            Click(nav, "DelphinariatsBindingNavigatorSaveItem")
            Assert.Equal("O'Brien'); DROP TABLE ""Members""; --", stored()("Delphinariat"))
            row("DelphinariatAddress") = "Hafen 1"
            Click(nav, "DelphinariatsBindingNavigatorSaveItem")
            Assert.Equal("Hafen 1", stored()("DelphinariatAddress"))
            nav.BindingSource.Position = nav.BindingSource.Find("InternalID", id)
            Click(nav, "BindingNavigatorDeleteItem")
            Click(nav, "DelphinariatsBindingNavigatorSaveItem")
            Assert.Null(stored())
        End Using
    End Sub

    ' The navigator's Add goes to the added row, and Add and Save keep the address still being typed.
    <Fact>
    Public Sub DolphinariatsAddTwiceKeepsFieldBeingTyped()
        Dim ids = {Guid.NewGuid().ToString("N"), Guid.NewGuid().ToString("N")}
        Using f As New dolphinariats
            Dim nav = Navigator(f, "DelphinariatsBindingNavigator")
            For Each id In ids
                Click(nav, "BindingNavigatorAddNewItem")
                For Each name In {"DelphinariatTextBox", "InternalIDTextBox", "DelphinariatAddressTextBox"}
                    Dim box = CType(f.Controls.Find(name, True)(0), TextBox)
                    f.ActiveControl = box
                    box.Text = id
                    box.Modified = True
                Next
            Next
            Click(nav, "DelphinariatsBindingNavigatorSaveItem")
        End Using
        Dim stored As New dakota.DelphinariatsDataTable
        Dim adapter As New dakotaTableAdapters.DelphinariatsTableAdapter
        adapter.Fill(stored)
        For Each id In ids
            Assert.Equal(id, stored.FindByDelphinariatInternalID(id, id).DelphinariatAddress)
            stored.FindByDelphinariatInternalID(id, id).Delete()
        Next
        adapter.Update(stored)
    End Sub

    ' Edit_users_delphinariat shows the name it was given and saves a new member.
    <Fact>
    Public Sub MembersSaved()
        Dim id = Guid.NewGuid().ToString("N")
        Using f As New edit_users_delphinariat With {.Delphinariat = "Nordsee"}
            Dim nav = Navigator(f, "MembersBindingNavigator")
            Assert.Equal("Nordsee", f.Controls.Find("Label1", True)(0).Text)
            Dim row = CType(nav.BindingSource.AddNew(), DataRowView)
            row("Name") = "Flipper"
            row("InternalID") = id
            Click(nav, "MembersBindingNavigatorSaveItem")
        End Using
        Dim ds As New dakota
        Call New dakotaTableAdapters.MembersTableAdapter().Fill(ds.Members)
        Dim member = ds.Members.FindByInternalID(id)
        Assert.Equal("Flipper", member.Name)
        member.Delete()
        Assert.Equal(1, New dakotaTableAdapters.TableAdapterManager With {.MembersTableAdapter = New dakotaTableAdapters.MembersTableAdapter}.UpdateAll(ds))
    End Sub

    ' Delphinariat_manager saves a new delphinarium with a new member; the member is stored under the parent's new ID.
    <Fact>
    Public Sub ManagerSavesParentWithChildRows()
        Dim name = Guid.NewGuid().ToString("N")
        Using f As New delphinariat_manager
            Dim nav = Navigator(f, "Ixlano_delphinariatsBindingNavigator")
            Dim parent = CType(nav.BindingSource.AddNew(), DataRowView)
            parent.Row.ItemArray = {Nothing, name, "Strand 2", "Haus", "Becken"}
            nav.BindingSource.EndEdit()
            CType(nav.BindingSource.DataSource, delphinarait_manager_elvizo).ixlano_delphinariatMembers.Rows.Add(Nothing, "Flipper", "Delfin", 7, parent("ID"))
            Click(nav, "Ixlano_delphinariatsBindingNavigatorSaveItem")
        End Using
        Dim ds As New delphinarait_manager_elvizo
        Call New delphinarait_manager_elvizoTableAdapters.ixlano_delphinariatMembersTableAdapter().Fill(ds.ixlano_delphinariatMembers)
        Call New delphinarait_manager_elvizoTableAdapters.ixlano_delphinariatsTableAdapter().Fill(ds.ixlano_delphinariats)
        Dim saved = ds.ixlano_delphinariats.Select("Delphinariat = '" & name & "'").Single()
        Dim children = saved.GetChildRows("ixlano_delphinariats_ixlano_delphinariatMembers")
        Assert.Equal(7, CInt(children.Single()("MemberID")))
        children.Single().Delete()
        saved.Delete()
        Dim manager As New delphinarait_manager_elvizoTableAdapters.TableAdapterManager With {
            .ixlano_delphinariatsTableAdapter = New delphinarait_manager_elvizoTableAdapters.ixlano_delphinariatsTableAdapter,
            .ixlano_delphinariatMembersTableAdapter = New delphinarait_manager_elvizoTableAdapters.ixlano_delphinariatMembersTableAdapter}
        Assert.Equal(2, manager.UpdateAll(ds))
    End Sub

    ' Dreal stores a person; strafakten shows it, saves an entry and a penalty for it, and deletes it.
    <Fact>
    Public Sub DrealStoresPersonAndStrafaktenSavesRecords()
        Dim number = Guid.NewGuid().ToString("N")
        Dim picture = Path.Combine(Path.GetTempPath(), number & ".png")
        Call New Bitmap(4, 4).Save(picture, Imaging.ImageFormat.Png)
        Using d As New dreal
            d.Show()
            d.Controls.Find("NameTextBox", True)(0).Text = "Anna"
            d.Controls.Find("NachnameTextBox", True)(0).Text = "Muster"
            d.Controls.Find("InternalNummberTextBox", True)(0).Text = number
            d.Controls.Find("BildTextBox", True)(0).Text = picture
            CType(d.Controls.Find("OK_Button", True)(0), Button).PerformClick()
        End Using
        Using f As New strafakten
            Dim nav = Navigator(f, "Gov_namesBindingNavigator")
            nav.BindingSource.Position = nav.BindingSource.Find("InternalNummber", number)
            Assert.Equal("Muster", f.Controls.Find("NachnameLabel1", True)(0).Text)
            Assert.NotNull(CType(f.Controls.Find("PictureBox1", True)(0), PictureBox).Image)
            Dim id = CType(nav.BindingSource.Current, DataRowView)("ID")
            Dim shown = CType(nav.BindingSource.DataSource, govermant_poeple)
            shown.gov_types.Rows.Add(Nothing, "Eintrag", "DataGridView1", "Inhalt", id)
            shown.gov_strafen.Rows.Add(Nothing, "Entry", "DataGridView2", "straffe", id)
            Click(nav, "Gov_namesBindingNavigatorSaveItem")
        End Using
        Dim ds As New govermant_poeple
        Call New govermant_poepleTableAdapters.gov_namesTableAdapter().Fill(ds.gov_names)
        Call New govermant_poepleTableAdapters.gov_typesTableAdapter().Fill(ds.gov_types)
        Call New govermant_poepleTableAdapters.gov_strafenTableAdapter().Fill(ds.gov_strafen)
        Dim person = ds.gov_names.Select("InternalNummber = '" & number & "'").Single()
        Assert.Equal("DataGridView1", person.GetChildRows("gov_names_gov_types").Single()("Type"))
        Assert.Equal("DataGridView2", person.GetChildRows("gov_names_gov_strafen").Single()("Type"))
        Using f As New strafakten
            Dim nav = Navigator(f, "Gov_namesBindingNavigator")
            nav.BindingSource.Position = nav.BindingSource.Find("InternalNummber", number)
            Click(nav, "BindingNavigatorDeleteItem")
            Click(nav, "Gov_namesBindingNavigatorSaveItem")
        End Using
        Call New govermant_poepleTableAdapters.gov_namesTableAdapter().Fill(ds.gov_names)
        Assert.Empty(ds.gov_names.Select("InternalNummber = '" & number & "'"))
        File.Delete(picture)
    End Sub

    ' A key that is no longer in the table makes the save fail instead of passing silently.
    <Fact>
    Public Sub DeleteOfMissingRowFails()
        Dim ds As New dakota
        ds.Members.Rows.Add("x", "y", "z", Guid.NewGuid().ToString("N"))
        ds.Members.AcceptChanges()
        ds.Members(0).Delete()
        Dim manager As New dakotaTableAdapters.TableAdapterManager With {.MembersTableAdapter = New dakotaTableAdapters.MembersTableAdapter}
        Assert.Throws(Of DBConcurrencyException)(Sub() manager.UpdateAll(ds))
    End Sub
End Class
