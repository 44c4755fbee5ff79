Imports System.Data.Linq
Imports Xunit

Public Class ImageDBDataContextTests

    ''' <summary>
    ''' Each call builds a fresh in-memory database: user 7 owns album 1, album 2 has no user, and
    ''' album 1's two pictures are inserted with b.jpg before a.jpg, so insertion order differs from
    ''' path order.
    ''' </summary>
    Private Shared Function Seeded() As ImageDBDataContext
        Dim connection = TestDatabase.Open()
        Execute(connection, "INSERT INTO dbo.Users (Id, UserName) VALUES (@p0, @p1)", 7, "ann")
        Execute(connection, "INSERT INTO dbo.Album (Id, Name, ImagePath, UserId) VALUES (@p0, @p1, @p2, @p3)", 1, "Trip", "/img/trip.png", 7)
        Execute(connection, "INSERT INTO dbo.Album (Id, Name, ImagePath) VALUES (@p0, @p1, @p2)", 2, "Empty", "/img/empty.png")
        Execute(connection, "INSERT INTO dbo.PictureMetadata (Id, AlbumId, Path) VALUES (@p0, @p1, @p2)", 1, 1, "/pics/b.jpg")
        Execute(connection, "INSERT INTO dbo.PictureMetadata (Id, AlbumId, Path) VALUES (@p0, @p1, @p2)", 2, 1, "/pics/a.jpg")
        Return New ImageDBDataContext(connection)
    End Function

    <Fact>
    Public Sub TablesAndAssociationsReadBothWays()
        Using dc = Seeded()
            Dim user = dc.Users.ToList().Single()
            Dim albums = dc.Albums.OrderBy(Function(a) a.Id).ToList()
            Dim pictures = dc.PictureMetadatas.OrderBy(Function(p) p.Path).ToList()

            Assert.Equal("ann", user.UserName)
            Assert.Equal({"Trip", "Empty"}, albums.Select(Function(a) a.Name))
            Assert.Equal({"/pics/a.jpg", "/pics/b.jpg"}, pictures.Select(Function(p) p.Path))

            ' The association returns album 1's pictures in insertion order (b, then a), unlike
            ' the path-sorted query above, and the empty album yields an empty set rather than
            ' Nothing.
            Assert.Equal({"/pics/b.jpg", "/pics/a.jpg"}, albums(0).PictureMetadatas.Select(Function(p) p.Path))
            Assert.Empty(albums(1).PictureMetadatas)
            ' pictures(0) is a.jpg, so its Album must be the very instance already tracked as
            ' albums(0), not a second copy.
            Assert.Same(albums(0), pictures(0).Album)
            Assert.Same(user, albums(0).User)
            Assert.Null(albums(1).User)
            Assert.Equal({albums(0)}, user.Albums)
        End Using
    End Sub

    <Fact>
    Public Sub ForeignKeyIdChangeIsRefusedOnceItsReferenceIsLoaded()
        Using dc = Seeded()
            ' Reading picture.Album and album.User below loads those references, which is what
            ' makes the later id changes throw; notLoaded's Album is never read, so its AlbumId
            ' can still change.
            Dim picture = dc.PictureMetadatas.ToList()(0)
            Dim notLoaded = dc.PictureMetadatas.ToList()(1)
            Dim album = dc.Albums.ToList()(0)
            Assert.NotNull(picture.Album)
            Assert.NotNull(album.User)

            Assert.Throws(Of ForeignKeyReferenceAlreadyHasValueException)(Sub() picture.AlbumId = 2)
            Assert.Throws(Of ForeignKeyReferenceAlreadyHasValueException)(Sub() album.UserId = Nothing)
            notLoaded.AlbumId = 2
            Assert.Equal(2, notLoaded.AlbumId)
        End Using
    End Sub

    <Fact>
    Public Sub ParameterlessContextReadsTheConnectionStringSetting()
        ' Only the connection string is compared, so no server at that data source is needed.
        Using dc As New ImageDBDataContext()
            Assert.Equal("Data Source=.\sqlexpress;Initial Catalog=IMAGEDATABASE;Integrated Security=True", dc.Connection.ConnectionString)
        End Using
    End Sub

End Class
