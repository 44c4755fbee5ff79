/*
 * Tests ImageData against a small seeded test database: Seeded inserts one user, three albums and
 * three pictures, then swaps that connection into the private data context of a new ImageData
 * through reflection. Each test then checks the sort order and the field values that ImageData
 * returns for images and albums.
 */
using System;
using System.Linq;
using System.Reflection;
using Win7VBDemo;
using Win7VBDemo.Tests;
using Xunit;

namespace Win7WpfDemo.Tests
{
    public class ImageDataTests
    {
        /// <summary>
        /// An ImageData whose shared data context reads the test database instead of the SQL Server one.
        /// </summary>
        private static ImageData Seeded()
        {
            // The same connection is handed to the data context later, so the rows inserted here
            // are the ones it reads.
            var connection = TestDatabase.Open();
            TestDatabase.Execute(connection, "INSERT INTO dbo.Users (Id, UserName) VALUES (@p0, @p1)", 7, "ann");
            TestDatabase.Execute(connection, "INSERT INTO dbo.Album (Id, Name, ImagePath, Description, CreationDate, UserId, IsTemporary) VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6)",
                1, "Trip", "/img/trip.png", "summer", new DateTime(2020, 5, 1), 7, true);
            // Album 2 leaves Description, UserId and IsTemporary out, and album 3 also leaves
            // CreationDate out, so those columns stay null.
            TestDatabase.Execute(connection, "INSERT INTO dbo.Album (Id, Name, ImagePath, CreationDate) VALUES (@p0, @p1, @p2, @p3)", 2, "Old", "/img/old.png", new DateTime(2010, 1, 2));
            TestDatabase.Execute(connection, "INSERT INTO dbo.Album (Id, Name, ImagePath) VALUES (@p0, @p1, @p2)", 3, "Undated", "/img/undated.png");
            TestDatabase.Execute(connection, "INSERT INTO dbo.PictureMetadata (Id, AlbumId, Path) VALUES (@p0, @p1, @p2)", 1, 1, "/pics/c.png");
            TestDatabase.Execute(connection, "INSERT INTO dbo.PictureMetadata (Id, AlbumId, Path) VALUES (@p0, @p1, @p2)", 2, 2, "/pics/a.jpg");
            // A path with two dots checks that only the last extension is dropped from the name,
            // giving "b.beach".
            TestDatabase.Execute(connection, "INSERT INTO dbo.PictureMetadata (Id, AlbumId, Path) VALUES (@p0, @p1, @p2)", 3, 1, "/pics/b.beach.jpg");
            var data = new ImageData();
            // GetField finds the field by its name "dc"; if that field is renamed, GetField
            // returns null and the SetValue call throws.
            typeof(ImageData).GetField("dc", BindingFlags.NonPublic | BindingFlags.Instance).SetValue(data, new ImageDBDataContext(connection));
            return data;
        }

        [Fact]
        public void AllImagesSortByPathAndTakeTheirFileNames()
        {
            var images = Seeded().GetImages();
            // Sorting by path gives "/pics/a.jpg", then "/pics/b.beach.jpg", then "/pics/c.png",
            // which are ids 2, 3 and 1.
            Assert.Equal(new[] { 2, 3, 1 }, images.Select(i => i.Id));
            Assert.Equal(new[] { "a", "b.beach", "c" }, images.Select(i => i.Name));
            Assert.Equal("/pics/a.jpg", images[0].Path);
        }

        [Fact]
        public void AlbumImagesAreThatAlbumsOnlyAndNoneGivesAnEmptyList()
        {
            var data = Seeded();
            // Album 1 holds pictures 1 and 3, and path order puts "b.beach" before "c".
            Assert.Equal(new[] { "b.beach", "c" }, data.GetImages(1).Select(i => i.Name));
            Assert.Empty(data.GetImages(3));
        }

        [Fact]
        public void AlbumsSortByCreationDateWithEveryFieldAndNullsKept()
        {
            var albums = Seeded().GetAlbums();
            // Ascending creation date, with the album that has no date expected before the 2010
            // and 2020 albums.
            Assert.Equal(new[] { "Undated", "Old", "Trip" }, albums.Select(a => a.Name));
            var trip = albums[2];
            Assert.Equal(new object[] { 1, "/img/trip.png", "summer", new DateTime(2020, 5, 1), 7, true },
                new object[] { trip.Id, trip.ImagePath, trip.Description, trip.CreationDate, trip.UserId, trip.IsTemporary });
            var undated = albums[0];
            Assert.Equal(new object[] { 3, null, null, null, null },
                new object[] { undated.Id, undated.Description, undated.CreationDate, undated.UserId, undated.IsTemporary });
        }
    }
}
