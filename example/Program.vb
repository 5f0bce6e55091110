''' <summary>
''' A short use of the library: saves a user group and a user, then signs in with Authenticate.
''' Usage: dotnet run --project example [-- "connection string"]; without one it uses the SQL Server
''' stand-in of the README on 127.0.0.1,14330.
''' </summary>
Module Program

    Function Main(args As String()) As Integer
        DatabaseUtilities.ConnectionString = If(args.Length > 0, args(0),
            "Server=127.0.0.1,14330;Database=LorbeDor;User ID=sa;Password=any;Encrypt=False")

        Dim suffix = Guid.NewGuid.ToString().Substring(0, 8)
        Dim group As New AMUserGroup With {.GroupID = AMUserGroup.NewID(), .GroupCode = "CASH" & suffix,
                                           .GroupName = "Cashiers " & suffix, .AllowCash = "Y", .IsNew = True}
        Console.WriteLine($"Save group {group.GroupCode}: {group.Save()}")

        Dim user As New AMUserLogin With {.UserID = AMUserLogin.NewID(), .GroupID = group.GroupID,
                                          .UserName = "cashier" & suffix, .UserPassword = "secret", .IsActive = "Y", .IsNew = True}
        Console.WriteLine($"Save user {user.UserName}: {user.Save()}")

        Dim signedIn = AMUserLogin.Authenticate(user.UserName, "secret")
        Console.WriteLine($"Authenticate with the right password: {signedIn}")
        Console.WriteLine($"Authenticate with a wrong password: {AMUserLogin.Authenticate(user.UserName, "wrong")}")
        Console.WriteLine($"Users: {AMUserLogin.RowCount()}, groups: {AMUserGroup.RowCount()}")

        Return If(signedIn, 0, 1)
    End Function

End Module
