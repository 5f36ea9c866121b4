Imports Mono.Data.Sqlite

''' <summary>
''' Fresh copies of the three databases in the program folder, and plain SQLite access to read
''' back what the program wrote and to set up rows.
''' </summary>
Friend Module Db

    Friend ReadOnly AppDir As String = AppDomain.CurrentDomain.BaseDirectory.TrimEnd("/"c)

    Friend Sub Fresh()
        For Each con In {MyChildren.MasterKid.ConKids, MyChildren.MasterKid.ConKidLang, MyChildren.MasterKid.ConKidPic}
            If con IsNot Nothing Then con.Close()
        Next
        For Each name As String In {"MyChildren", "MyChildrenLang", "MyChildrenPic"}
            File.Copy(Path.Combine(AppDir, "Database", name & ".accdb"), Path.Combine(AppDir, name & ".accdb"), True)
        Next
    End Sub

    ''' <summary>A small picture file of the given name in the program folder, as a user would pick it.</summary>
    Friend Function ImageFile(ByVal name As String) As String
        Dim file As String = Path.Combine(Directory.CreateDirectory(Path.Combine(AppDir, "TestPictures")).FullName, name)
        Using b As New Drawing.Bitmap(8, 6)
            b.SetPixel(1, 1, Drawing.Color.Red)
            b.Save(file, If(name.EndsWith(".png"), Drawing.Imaging.ImageFormat.Png, Drawing.Imaging.ImageFormat.Jpeg))
        End Using
        Return file
    End Function

    ''' <summary>
    ''' Child 1's rows with the values the windows leave empty: a christening without a time, books
    ''' without a date or price, toys with only their name, one first time, a pram without a
    ''' date or price, food habits with an empty month count and a When I Was Born row as New
    ''' leaves it, without prices. Each HTML page suffix with a value its page shows.
    ''' </summary>
    Friend Function EmptyValueRows() As Dictionary(Of String, String)
        Exec("MyChildren", "INSERT INTO Baptism (ChildNo, BaptismDate, BaptismWhere) VALUES (1, '2020-05-03 00:00:00', 'St. Mary')")
        Exec("MyChildren", "INSERT INTO BooksToRememberInfant (ChildNo, BookName, BookAuthor) VALUES (1, 'Gruffalo', 'Julia Donaldson')")
        Exec("MyChildren", "INSERT INTO BooksToRememberChild (ChildNo, BookName, BookAuthor) VALUES (1, 'Matilda', 'Roald Dahl')")
        Exec("MyChildren", "INSERT INTO ToysToRememberInfant (ChildNo, ToyName) VALUES (1, 'Teddy')")
        Exec("MyChildren", "INSERT INTO ToysToRememberChild (ChildNo, ToyName) VALUES (1, 'Red bike')")
        Exec("MyChildren", "INSERT INTO FirstTime (ChildNo, FirstTimeWalk, WalkNote) VALUES (1, '2021-06-01 00:00:00', 'Into the garden')")
        Exec("MyChildren", "INSERT INTO FirstPram (ChildNo, Description) VALUES (1, 'A green pram')")
        Exec("MyChildren", "INSERT INTO FoodHabits (ChildNo, BreastfeedMonths, DrankOfCupMonths) VALUES (1, '', 9)")
        Exec("MyChildren", "INSERT INTO WhenBorn (ChildNo, NewsPapers) VALUES (1, 'No newspaper notes is written')")
        Return New Dictionary(Of String, String) From {{"_Babtism", "St. Mary"}, {"_Books_Infant", "Julia Donaldson"}, {"_Books_Child", "Roald Dahl"},
            {"_Toys_Infant", "Teddy"}, {"_Toys_Child", "Red bike"}, {"_First_Times", "Into the garden"}, {"_First_Pram", "A green pram"}, {"_Food_Habits", "9 months"}, {"_When_I_Was_Born", "No newspaper notes is written"}}
    End Function

    Friend Function Exec(ByVal file As String, ByVal sql As String, ByVal ParamArray values() As Object) As Integer
        Using con As New SqliteConnection("Data Source=" & Path.Combine(AppDir, file & ".accdb"))
            con.Open()
            Using cmd As New SqliteCommand(sql, con)
                For Each v As Object In values
                    cmd.Parameters.Add(New SqliteParameter With {.Value = v})
                Next
                Return cmd.ExecuteNonQuery()
            End Using
        End Using
    End Function

    Friend Function Scalar(ByVal file As String, ByVal sql As String, ByVal ParamArray values() As Object) As Object
        Using con As New SqliteConnection("Data Source=" & Path.Combine(AppDir, file & ".accdb"))
            con.Open()
            Using cmd As New SqliteCommand(sql, con)
                For Each v As Object In values
                    cmd.Parameters.Add(New SqliteParameter With {.Value = v})
                Next
                Return cmd.ExecuteScalar()
            End Using
        End Using
    End Function
End Module
