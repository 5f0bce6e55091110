''' <summary>
''' Access management: menu entries, user groups, users and sign-in, permissions.
''' </summary>
Public Class AccessManagementTests
    Implements IClassFixture(Of DatabaseFixture)

    ''' <summary>
    ''' The fixture is accepted but not kept; through IClassFixture, xUnit builds it once and shares
    ''' it across every test in the class, and each test creates and removes its own rows under
    ''' fresh keys.
    ''' </summary>
    Public Sub New(fixture As DatabaseFixture)
    End Sub

    Private Shared Function NewCode() As String
        ' Puts "T" before the first eight characters of a fresh key, which gives a nine-character
        ' code; the tests call it a second time to get a code that no saved row holds.
        Return "T" & DatabaseFixture.NewKey().Substring(0, 8)
    End Function

    ''' <summary>
    ''' Saves with IsNew set so that Save inserts. The test fails at once if Save returns False, and
    ''' the generated id comes back for later look-ups and clean-up.
    ''' </summary>
    Private Shared Function SaveGroup(code As String, name As String) As String
        Dim id = AMUserGroup.NewID()
        Assert.True(New AMUserGroup With {.GroupID = id, .GroupCode = code, .GroupName = name, .IsNew = True}.Save())
        Return id
    End Function

    ''' <summary>
    ''' Creates an active user who is not an admin; empID defaults to "" for callers that have no
    ''' employee, and one test passes "" as the group too.
    ''' </summary>
    Private Shared Function SaveUser(groupID As String, userName As String, password As String, Optional empID As String = "") As String
        Dim id = AMUserLogin.NewID()
        Assert.True(New AMUserLogin With {.UserID = id, .GroupID = groupID, .EmpID = empID, .UserName = userName,
                                          .UserPassword = password, .IsAdmin = "N", .IsActive = "Y", .IsNew = True}.Save())
        Return id
    End Function

    <Fact>
    Public Sub Menu_RecordLife()
        ' Existe is checked before the insert so the test starts from a key that has no row.
        Dim id = DatabaseFixture.NewKey()
        Dim code = NewCode()
        Assert.False(AMMenu.Existe(id))
        ' A ListName made only of spaces checks how blank text is stored.
        Assert.True(New AMMenu With {.MenuID = id, .MenuCode = code, .MenuName = "Banks", .MenuType = "F",
                                     .FormName = "frmBank", .ListName = "  ", .Status = "A", .ListNo = 7S, .IsNew = True}.Save())
        Assert.True(AMMenu.Existe(id))

        ' ListName is filled in beforehand to show that Load overwrites the field even when the
        ' stored value is NULL.
        Dim m As New AMMenu With {.ListName = "not loaded"}
        m.Load(id)
        Assert.Equal(code, m.MenuCode)
        Assert.Equal("frmBank", m.FormName)
        Assert.Equal(7S, m.ListNo)
        Assert.Equal("", m.ListName)   ' blank text went in as NULL and loads back as ""

        m.MenuName = "Bank accounts"
        m.ListNo = 8S
        Assert.True(m.Save())
        ' Rows.Find works only on a table with a primary key, so the returned table is keyed on
        ' the menu id; Find gives Nothing once the row is gone.
        Dim row = AMMenu.GetAllAMMenu().Rows.Find(id)
        Assert.Equal("Bank accounts", CStr(row("MenuName")))
        Assert.Equal(8S, CShort(row("ListNo")))

        AMMenu.Remove(id)
        Assert.False(AMMenu.Existe(id))
        Assert.Null(AMMenu.GetAllAMMenu().Rows.Find(id))
    End Sub

    <Fact>
    Public Sub UserGroup_RecordLife_DuplicateChecks_LookUp_Used()
        ' The count is taken first so that adding and then removing one group brings RowCount back
        ' to the same value.
        Dim count = AMUserGroup.RowCount()
        Dim code = NewCode()
        Dim id = AMUserGroup.NewID()
        Dim created = New Date(2026, 3, 4, 5, 6, 7)
        Dim added As New AMUserGroup With {.GroupID = id, .GroupCode = code, .GroupName = "Cashier " & code,
                                           .AllowCash = "Y", .AllowVoidBill = "N", .CreateBy = "admin", .CreateDate = created,
                                           .IsNew = True}
        Assert.True(added.Save())
        added.GroupName = "Cashiers " & code
        ' The first Save must switch the object from insert to update, because a second insert
        ' with the same id is refused, as the last test shows.
        Assert.True(added.Save())   ' the same new object saved again updates its row
        Assert.True(AMUserGroup.Existe(id))
        Assert.Equal(count + 1, AMUserGroup.RowCount())

        Dim g As New AMUserGroup
        g.Load(id)
        Assert.Equal(code, g.GroupCode)
        Assert.Equal("Cashiers " & code, g.GroupName)
        Assert.Equal("Y", g.AllowCash)
        Assert.Equal("N", g.AllowVoidBill)
        ' AllowRefund was never set, so it loads as "".
        Assert.Equal("", g.AllowRefund)
        Assert.Equal(created, g.CreateDate)
        Assert.Equal(New Date(1900, 1, 1), g.ModifyDate)   ' no date saved as NULL, loads as 1900-01-01

        g.GroupName = "Senior cashiers " & code
        g.AllowRefund = "Y"
        Assert.True(g.Save())
        Assert.Equal("Y", CStr(AMUserGroup.GetAllAMUserGroup().Rows.Find(id)("AllowRefund")))
        Assert.Equal("Senior cashiers " & code, CStr(AMUserGroup.GetAllAMUserGroupSearch().Rows.Find(id)("GroupName")))

        ' duplicates: the same code or name in another group is one, in the group itself is not
        Dim other = AMUserGroup.NewID()
        ' The first argument is the id to leave out. A fresh NewID stands for a group that is not
        ' yet saved, so this group's code counts as a duplicate for it but not for the group
        ' itself.
        Assert.True(AMUserGroup.ExisteByGroupCode(other, code))
        Assert.False(AMUserGroup.ExisteByGroupCode(id, code))
        Assert.False(AMUserGroup.ExisteByGroupCode(other, NewCode()))
        ' Spaces around the name do not stop the match.
        Assert.True(AMUserGroup.ExisteByGroupName(other, "  Senior cashiers " & code & " "))
        Assert.False(AMUserGroup.ExisteByGroupName(id, "Senior cashiers " & code))

        ' code-only look-up: the id, or "" when no group has the code
        Assert.Equal(id, AMUserGroup.ExisteByGroupCodeOnly(code))
        Assert.Equal("", AMUserGroup.ExisteByGroupCodeOnly(NewCode()))

        ' used once a user belongs to the group
        Assert.False(AMUserGroup.UsedGroupID(id))
        ' UsedGroupID turns true as soon as one user row points at the group, and false again once
        ' that user is removed.
        Dim user = SaveUser(id, "u" & code, "pw")
        Assert.True(AMUserGroup.UsedGroupID(id))
        AMUserLogin.Remove(user)
        Assert.False(AMUserGroup.UsedGroupID(id))

        AMUserGroup.Remove(id)
        Assert.False(AMUserGroup.Existe(id))
        Assert.Equal(count, AMUserGroup.RowCount())
    End Sub

    <Fact>
    Public Sub UserLogin_RecordLife_SignIn_Checks()
        Dim count = AMUserLogin.RowCount()
        Dim group = SaveGroup(NewCode(), "Sales")
        Dim name = "joe" & NewCode()
        ' The employee key has no employee row yet; the row is added only for the sign-in details
        ' check.
        Dim emp = DatabaseFixture.NewKey()
        Dim id = SaveUser(group, name, "Secret1", emp)
        Assert.True(AMUserLogin.Existe(id))
        Assert.Equal(count + 1, AMUserLogin.RowCount())

        Dim u As New AMUserLogin
        u.Load(id)
        Assert.Equal(name, u.UserName)
        Assert.Equal(group, u.GroupID)
        Assert.Equal(emp, u.EmpID)
        Assert.Equal("Y", u.IsActive)
        Assert.Equal("", u.Remark)

        u.Remark = "night shift"
        ' The password changes here, so the old one must fail afterwards.
        u.UserPassword = "Secret2"
        Assert.True(u.Save())
        Assert.Equal("night shift", CStr(AMUserLogin.GetAllAMUserLogin().Rows.Find(id)("Remark")))

        ' sign-in: only the current password of that user name
        Assert.True(AMUserLogin.Authenticate(name, "Secret2"))
        Assert.False(AMUserLogin.Authenticate(name, "Secret1"))
        Assert.False(AMUserLogin.Authenticate(name & "x", "Secret2"))
        ' the password in another case is refused; the name's case does not count
        Assert.False(AMUserLogin.Authenticate(name, "SECRET2"))
        Assert.True(AMUserLogin.Authenticate(name.ToUpperInvariant(), "Secret2"))

        ' the sign-in details: the user with the group's and the employee's names
        Assert.True(New CMEmployee With {.EmpID = emp, .EmpCode = "E" & name, .EmpName = "Joe Cashier", .IsNew = True}.Save())
        ' LogInDetail joins the user with the group and employee names; with one user of this name
        ' it gives exactly one row.
        Dim detail = AMUserLogin.LogInDetail(name)
        Assert.Single(detail)
        Assert.Equal(id, CStr(detail(0)("UserID")))
        Assert.Equal("Sales", CStr(detail(0)("GroupName")))
        Assert.Equal("Joe Cashier", CStr(detail(0)("EmpName")))
        ' Removing the employee right away keeps it from lingering. An unknown name gives an empty
        ' result rather than an error.
        CMEmployee.Remove(emp)
        Assert.Empty(AMUserLogin.LogInDetail(name & "x"))

        ' another user with this employee or name is a duplicate, the user itself is not
        Dim other = AMUserLogin.NewID()
        ' This uses the same exclude-own-id pattern as the group checks, for both employee and
        ' user name.
        Assert.True(AMUserLogin.ExisteByEmpID(other, emp))
        Assert.False(AMUserLogin.ExisteByEmpID(id, emp))
        Assert.True(AMUserLogin.ExisteByUserLogin(other, name))
        Assert.False(AMUserLogin.ExisteByUserLogin(id, name))

        AMUserLogin.Remove(id)
        Assert.False(AMUserLogin.Existe(id))
        Assert.Equal(count, AMUserLogin.RowCount())
        ' The group is removed only after its user, matching what UsedGroupID reports.
        AMUserGroup.Remove(group)
    End Sub

    <Fact>
    Public Sub UserLogin_IsCloudDatabaseExpired_OnlyWithLorbeDorUser()
        ' The check is false at the start, so no other user with the marked support name may
        ' exist; the test user is saved with an empty group id.
        Assert.False(AMUserLogin.IsCloudDatabaseExpired())
        Dim id = SaveUser("", "support@LORBEDOR" & NewCode(), "pw")
        Assert.True(AMUserLogin.IsCloudDatabaseExpired())
        AMUserLogin.Remove(id)
        Assert.False(AMUserLogin.IsCloudDatabaseExpired())
    End Sub

    <Fact>
    Public Sub Permission_RecordLife_LookUps_RemoveByGroup()
        Dim group = SaveGroup(NewCode(), "Stock")
        Dim otherGroup = SaveGroup(NewCode(), "Other")
        Dim user = SaveUser(group, "p" & NewCode(), "pw")
        Dim menuID = DatabaseFixture.NewKey()
        Dim menuCode = NewCode()
        ' The form name is built from the fresh code so that the per-form look-up can match only
        ' this menu.
        Dim form = "frm" & menuCode
        Assert.True(New AMMenu With {.MenuID = menuID, .MenuCode = menuCode, .MenuName = "Products", .FormName = form, .IsNew = True}.Save())

        Dim id = AMPermission.NewID()
        Assert.True(New AMPermission With {.PerID = id, .GroupID = group, .MenuID = menuID, .IsMenu = "Y", .IsInsert = "Y",
                                           .IsEdit = "N", .Flag = " ", .IsNew = True}.Save())
        Dim otherPer = AMPermission.NewID()
        ' A second permission on the same menu but for another group shows that the look-ups and
        ' RemoveByGroupID keep to one group.
        Assert.True(New AMPermission With {.PerID = otherPer, .GroupID = otherGroup, .MenuID = menuID, .IsInsert = "N", .IsNew = True}.Save())
        Assert.True(AMPermission.Existe(id))

        Dim p As New AMPermission
        p.Load(id)
        Assert.Equal(group, p.GroupID)
        Assert.Equal("Y", p.IsInsert)
        ' IsDeleted was never set yet loads as "N", so the object's "N" default is written on
        ' insert.
        Assert.Equal("N", p.IsDeleted)   ' the "N" default was saved
        Assert.Equal("", p.Flag)         ' blank saved as NULL

        p.IsEdit = "Y"
        Assert.True(p.Save())
        Assert.Equal("Y", CStr(AMPermission.GetAllAMPermission().Rows.Find(id)("IsEdit")))

        ' the flags of the user's own group, for the form and for the menu code
        Dim byForm = AMPermission.GetAMPermissionByUserID(user, form)
        Assert.Single(byForm)
        Assert.Equal("Y", CStr(byForm(0)("IsInsert")))
        Assert.Equal("Y", CStr(byForm(0)("IsEdit")))
        Dim byCode = AMPermission.GetAMPermissionByMenuCode(user, menuCode)
        Assert.Single(byCode)
        Assert.Equal(id, CStr(byCode(0)("PerID")))
        Assert.Empty(AMPermission.GetAMPermissionByMenuCode(user, NewCode()))

        Dim g As New AMUserGroup
        g.Load(group)
        g.AllowOpenDrawer = "Y"
        Assert.True(g.Save())
        ' GetAMPermissionMoreAction returns the group's Allow flags as raw values: an unset flag
        ' stays DBNull here, while Load turns it into "".
        Dim more = AMPermission.GetAMPermissionMoreAction(user)
        Assert.Single(more)
        Assert.Equal("Y", CStr(more(0)("AllowOpenDrawer")))
        Assert.IsType(Of DBNull)(more(0)("AllowRefund"))

        ' Only rows of the given group go, and the other group's permission survives.
        AMPermission.RemoveByGroupID(group)
        Assert.False(AMPermission.Existe(id))
        Assert.True(AMPermission.Existe(otherPer))
        Assert.Empty(AMPermission.GetAMPermissionByUserID(user, form))

        ' Clean-up runs from dependent rows to the rows they point at: permission, user, menu,
        ' then groups.
        AMPermission.Remove(otherPer)
        Assert.False(AMPermission.Existe(otherPer))
        AMUserLogin.Remove(user)
        AMMenu.Remove(menuID)
        AMUserGroup.Remove(group)
        AMUserGroup.Remove(otherGroup)
    End Sub

    <Fact>
    Public Sub Save_RefusedByDatabase_ReturnsFalse()
        Dim id = DatabaseFixture.NewKey()
        Assert.True(New AMMenu With {.MenuID = id, .MenuName = "first", .IsNew = True}.Save())
        ' A second insert with the same id makes Save return False instead of throwing, and the
        ' reload shows that the first row is left unchanged.
        Assert.False(New AMMenu With {.MenuID = id, .MenuName = "second", .IsNew = True}.Save())
        Dim m As New AMMenu
        m.Load(id)
        Assert.Equal("first", m.MenuName)
        AMMenu.Remove(id)
    End Sub

End Class
