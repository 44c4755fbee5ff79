/*
 * Reads rows from a LINQ data context's picture metadata and album tables and copies them into
 * plain ImageData and AlbumData objects. Each query sorts its rows, projects them into new objects
 * and runs at once through ToList, so the database is read when the method is called. ImageData's
 * methods share the context held by their instance, while AlbumData.GetAlbums makes a new context
 * on every call.
 */
using System;
using System.Collections.Generic;
using System.Linq;

namespace Win7WpfDemo
{
    class ImageData
    {
        public int Id { get; set; }
        public string Path { get; set; }
        public string Name { get; set; }

        /// <summary>
        /// Keeps only rows whose AlbumId equals nAlbumId, sorted by Path; an album with no images
        /// gives an empty list.
        /// </summary>
        public List<ImageData> GetImages(int nAlbumId)
        {
            var p = from i
                    in dc.PictureMetadatas
                    where nAlbumId == i.AlbumId
                    orderby i.Path
                    select new ImageData
                        {
                            Id = i.Id,
                            Path = i.Path,
                            Name = System.IO.Path.GetFileNameWithoutExtension(i.Path)
                        };
            return p.ToList<ImageData>();
        }

        /// <summary>
        /// Built when the instance is constructed and used by all three of its queries.
        /// </summary>
        ImageDBDataContext dc = new ImageDBDataContext();

        /// <summary>
        /// Same projection as GetImages(int) but with no album filter, so every image row is
        /// returned.
        /// </summary>
        public List<ImageData> GetImages()
        {
            var p = from i
                    in dc.PictureMetadatas
                    orderby i.Path
                    select new ImageData
                    {
                        Id = i.Id,
                        Path = i.Path,
                        Name = System.IO.Path.GetFileNameWithoutExtension(i.Path)
                    };
            return p.ToList<ImageData>();
        }

        /// <summary>
        /// Returns the same albums, in the same order, as AlbumData.GetAlbums, but reads them
        /// through this instance's context.
        /// </summary>
        public List<AlbumData> GetAlbums()
        {
            var p = from a
                    in dc.Albums
                    orderby a.CreationDate
                    select new AlbumData
                    {
                        Name = a.Name,
                        CreationDate = a.CreationDate,
                        Description = a.Description,
                        Id = a.Id,
                        ImagePath = a.ImagePath,
                        IsTemporary = a.IsTemporary,
                        UserId = a.UserId
                    };
            return p.ToList<AlbumData>();
        }
    }

    class AlbumData
    {
        public string Name { get; set; }
        public string Description { get; set; }
        public string ImagePath { get; set; }
        public int Id { get; set; }
        public bool? IsTemporary { get; set; }
        public DateTime? CreationDate { get; set; }
        public int? UserId { get; set; }

        public List<AlbumData> GetAlbums()
        {
            // A new context for each call, not kept in a field.
            ImageDBDataContext dc = new ImageDBDataContext();
            var p = from a
                    in dc.Albums
                    orderby a.CreationDate
                    select new AlbumData
                    {
                        Name = a.Name,
                        CreationDate = a.CreationDate,
                        Description = a.Description,
                        Id = a.Id,
                        ImagePath = a.ImagePath,
                        IsTemporary = a.IsTemporary,
                        UserId = a.UserId
                    };
            return p.ToList<AlbumData>();
        }
    }
}
