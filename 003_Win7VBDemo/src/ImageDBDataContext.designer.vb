Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

<DatabaseAttribute(Name:="IMAGEDATABASE")> _
Public Class ImageDBDataContext
    Inherits DataContext

    Private Shared mappingSource As System.Data.Linq.Mapping.MappingSource = New AttributeMappingSource()

    Public Sub New()
        MyBase.New(My.MySettings.Default.IMAGEDATABASEConnectionString, mappingSource)
    End Sub

    Public Sub New(ByVal connection As String)
        MyBase.New(connection, mappingSource)
    End Sub

    Public Sub New(ByVal connection As System.Data.IDbConnection)
        MyBase.New(connection, mappingSource)
    End Sub

    Public Sub New(ByVal connection As String, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
        MyBase.New(connection, mappingSource)
    End Sub

    Public Sub New(ByVal connection As System.Data.IDbConnection, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
        MyBase.New(connection, mappingSource)
    End Sub

    Public ReadOnly Property Albums() As Table(Of Album)
        Get
            Return Me.GetTable(Of Album)()
        End Get
    End Property

    Public ReadOnly Property Users() As Table(Of User)
        Get
            Return Me.GetTable(Of User)()
        End Get
    End Property

    Public ReadOnly Property PictureMetadatas() As Table(Of PictureMetadata)
        Get
            Return Me.GetTable(Of PictureMetadata)()
        End Get
    End Property
End Class

<TableAttribute(Name:="dbo.Album")> _
Public Class Album
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _Id As Integer

    Private _Name As String

    Private _ImagePath As String

    Private _Description As String

    Private _CreationDate As Nullable(Of Date)

    Private _UserId As Nullable(Of Integer)

    Private _IsTemporary As Nullable(Of Boolean)

    Private _PictureMetadatas As EntitySet(Of PictureMetadata)

    Private _User As EntityRef(Of User)

    Public Sub New()
        MyBase.New()
        Me._PictureMetadatas = New EntitySet(Of PictureMetadata)(AddressOf Me.attach_PictureMetadatas, AddressOf Me.detach_PictureMetadatas)
        Me._User = New EntityRef(Of User)()
    End Sub

    <ColumnAttribute(Storage:="_Id", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)> _
    Public Property Id() As Integer
        Get
            Return Me._Id
        End Get
        Set(ByVal value As Integer)
            If ((Me._Id = value) = False) Then
                Me.SendPropertyChanging()
                Me._Id = value
                Me.SendPropertyChanged("Id")
            End If
        End Set
    End Property

    <ColumnAttribute(Storage:="_Name", DbType:="NVarChar(100) NOT NULL", CanBeNull:=False)> _
    Public Property Name() As String
        Get
            Return Me._Name
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Name, value) = False) Then
                Me.SendPropertyChanging()
                Me._Name = value
                Me.SendPropertyChanged("Name")
            End If
        End Set
    End Property

    <ColumnAttribute(Storage:="_ImagePath", DbType:="NVarChar(255) NOT NULL", CanBeNull:=False)> _
    Public Property ImagePath() As String
        Get
            Return Me._ImagePath
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._ImagePath, value) = False) Then
                Me.SendPropertyChanging()
                Me._ImagePath = value
                Me.SendPropertyChanged("ImagePath")
            End If
        End Set
    End Property

    <ColumnAttribute(Storage:="_Description", DbType:="NVarChar(100)")> _
    Public Property Description() As String
        Get
            Return Me._Description
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Description, value) = False) Then
                Me.SendPropertyChanging()
                Me._Description = value
                Me.SendPropertyChanged("Description")
            End If
        End Set
    End Property

    <ColumnAttribute(Storage:="_CreationDate", DbType:="DateTime")> _
    Public Property CreationDate() As Nullable(Of Date)
        Get
            Return Me._CreationDate
        End Get
        Set(ByVal value As Nullable(Of Date))
            If (Me._CreationDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._CreationDate = value
                Me.SendPropertyChanged("CreationDate")
            End If
        End Set
    End Property

    <ColumnAttribute(Storage:="_UserId", DbType:="Int")> _
    Public Property UserId() As Nullable(Of Integer)
        Get
            Return Me._UserId
        End Get
        Set(ByVal value As Nullable(Of Integer))
            If (Me._UserId.Equals(value) = False) Then
                If Me._User.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._UserId = value
                Me.SendPropertyChanged("UserId")
            End If
        End Set
    End Property

    <ColumnAttribute(Storage:="_IsTemporary", DbType:="Bit")> _
    Public Property IsTemporary() As Nullable(Of Boolean)
        Get
            Return Me._IsTemporary
        End Get
        Set(ByVal value As Nullable(Of Boolean))
            If (Me._IsTemporary.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._IsTemporary = value
                Me.SendPropertyChanged("IsTemporary")
            End If
        End Set
    End Property

    <AssociationAttribute(Name:="Album_PictureMetadata", Storage:="_PictureMetadatas", ThisKey:="Id", OtherKey:="AlbumId")> _
    Public Property PictureMetadatas() As EntitySet(Of PictureMetadata)
        Get
            Return Me._PictureMetadatas
        End Get
        Set(ByVal value As EntitySet(Of PictureMetadata))
            Me._PictureMetadatas.Assign(value)
        End Set
    End Property

    <AssociationAttribute(Name:="User_Album", Storage:="_User", ThisKey:="UserId", OtherKey:="Id", IsForeignKey:=True)> _
    Public Property User() As User
        Get
            Return Me._User.Entity
        End Get
        Set(ByVal value As User)
            Dim previousValue As User = Me._User.Entity
            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._User.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If ((previousValue Is Nothing) = False) Then
                    Me._User.Entity = Nothing
                    previousValue.Albums.Remove(Me)
                End If
                Me._User.Entity = value
                If ((value Is Nothing) = False) Then
                    value.Albums.Add(Me)
                    Me._UserId = value.Id
                Else
                    Me._UserId = New Nullable(Of Integer)()
                End If
                Me.SendPropertyChanged("User")
            End If
        End Set
    End Property

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    Protected Overridable Sub SendPropertyChanging()
        RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
    End Sub

    Private Sub attach_PictureMetadatas(ByVal entity As PictureMetadata)
        Me.SendPropertyChanging()
        entity.Album = Me
    End Sub

    Private Sub detach_PictureMetadatas(ByVal entity As PictureMetadata)
        Me.SendPropertyChanging()
        entity.Album = Nothing
    End Sub
End Class
