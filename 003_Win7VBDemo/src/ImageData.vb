#Region "Using Namespace"
Imports System.IO
#End Region


''' <summary>
''' Image Data Context class
''' </summary>
Public Class ImageData

#Region "Get Images"
    ''' <summary>
    ''' Get Image List
    ''' </summary>
    ''' <returns>IEnumerable of ImageList</returns>
    Public Function GetImages()
        Dim oDB As New ImageDBDataContext
        ' Name is derived from Path on the client, so results sort by full path, not by Name.
        Dim oData = (From f In oDB.PictureMetadatas
                    Order By f.Path
                    Select Id = f.Id, Path = f.Path, Name = IO.Path.GetFileNameWithoutExtension(f.Path))

        ' ToList runs the query here, so callers receive a filled list, not a deferred query.
        Return oData.ToList
    End Function

    ''' <summary>
    ''' Get Collection Image List
    ''' </summary>
    ''' <param name="AlbumId">Album Id</param>
    ''' <returns>IEnumerable of ImageList</returns>
    Public Function GetImages(ByVal AlbumId As Integer)
        Dim oDB As New ImageDBDataContext
        ' An album with no pictures yields an empty list.
        Dim oResult = (From f In oDB.PictureMetadatas
                    Where f.AlbumId = AlbumId
                    Order By f.Path
                    Select Id = f.Id, Path = f.Path, Name = IO.Path.GetFileNameWithoutExtension(f.Path))
        Return oResult.ToList
    End Function
#End Region

#Region "Get Albums"
    ''' <summary>
    ''' Get All Album
    ''' </summary>
    ''' <returns>IEnumerable of Album Collection</returns>
    Public Function GetAlbums()
        Dim oDB As New ImageDBDataContext
        Dim oAlbums = From a In oDB.Albums
        Select a

        Return oAlbums.ToList
    End Function
#End Region

End Class
