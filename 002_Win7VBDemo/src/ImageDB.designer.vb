Namespace My
    
    Partial Friend Class MyApplication
    End Class
End Namespace
<System.Data.Linq.Mapping.DatabaseAttribute(Name:="IMAGEDATABASE")>  _
Public Class ImageDBDataContext
	Inherits System.Data.Linq.DataContext
	
	Private Shared mappingSource As System.Data.Linq.Mapping.MappingSource = New System.Data.Linq.Mapping.AttributeMappingSource()
	
	Public Sub New()
		MyBase.New(MySettings.Default.IMAGEDATABASEConnectionString, mappingSource)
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
	
	Public ReadOnly Property Albums() As System.Data.Linq.Table(Of Album)
		Get
			Return Me.GetTable(Of Album)
		End Get
	End Property
	
	Public ReadOnly Property Users() As System.Data.Linq.Table(Of User)
		Get
			Return Me.GetTable(Of User)
		End Get
	End Property
	
	Public ReadOnly Property PictureMetadatas() As System.Data.Linq.Table(Of PictureMetadata)
		Get
			Return Me.GetTable(Of PictureMetadata)
		End Get
	End Property
End Class

<System.Data.Linq.Mapping.TableAttribute(Name:="dbo.Album")>  _
Public Class Album
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
	
	Private _Id As Integer
	
	Private _Name As String
	
	Private _ImagePath As String
	
	Private _Description As String
	
	Private _CreationDate As System.Nullable(Of Date)
	
	Private _UserId As System.Nullable(Of Integer)
	
	Private _IsTemporary As System.Nullable(Of Boolean)
	
	Private _PictureMetadatas As System.Data.Linq.EntitySet(Of PictureMetadata)
	
	Private _User As System.Data.Linq.EntityRef(Of User)
	
	Public Sub New()
		MyBase.New
		Me._PictureMetadatas = New System.Data.Linq.EntitySet(Of PictureMetadata)(AddressOf Me.attach_PictureMetadatas, AddressOf Me.detach_PictureMetadatas)
		Me._User = New System.Data.Linq.EntityRef(Of User)
	End Sub
	
	<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Id", AutoSync:=System.Data.Linq.Mapping.AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property Id() As Integer
		Get
			Return Me._Id
		End Get
		Set
			If ((Me._Id = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._Id = value
				Me.SendPropertyChanged("Id")
			End If
		End Set
	End Property
	
	<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Name", DbType:="NVarChar(100) NOT NULL", CanBeNull:=false)>  _
	Public Property Name() As String
		Get
			Return Me._Name
		End Get
		Set
			If (String.Equals(Me._Name, value) = false) Then
				Me.SendPropertyChanging
				Me._Name = value
				Me.SendPropertyChanged("Name")
			End If
		End Set
	End Property
	
	<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ImagePath", DbType:="NVarChar(255) NOT NULL", CanBeNull:=false)>  _
	Public Property ImagePath() As String
		Get
			Return Me._ImagePath
		End Get
		Set
			If (String.Equals(Me._ImagePath, value) = false) Then
				Me.SendPropertyChanging
				Me._ImagePath = value
				Me.SendPropertyChanged("ImagePath")
			End If
		End Set
	End Property
	
	<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Description", DbType:="NVarChar(100)")>  _
	Public Property Description() As String
		Get
			Return Me._Description
		End Get
		Set
			If (String.Equals(Me._Description, value) = false) Then
				Me.SendPropertyChanging
				Me._Description = value
				Me.SendPropertyChanged("Description")
			End If
		End Set
	End Property
	
	<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CreationDate", DbType:="DateTime")>  _
	Public Property CreationDate() As System.Nullable(Of Date)
		Get
			Return Me._CreationDate
		End Get
		Set
			If (Me._CreationDate.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._CreationDate = value
				Me.SendPropertyChanged("CreationDate")
			End If
		End Set
	End Property
	
	<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_UserId", DbType:="Int")>  _
	Public Property UserId() As System.Nullable(Of Integer)
		Get
			Return Me._UserId
		End Get
		Set
			If (Me._UserId.Equals(value) = false) Then
				If Me._User.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._UserId = value
				Me.SendPropertyChanged("UserId")
			End If
		End Set
	End Property
	
	<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_IsTemporary", DbType:="Bit")>  _
	Public Property IsTemporary() As System.Nullable(Of Boolean)
		Get
			Return Me._IsTemporary
		End Get
		Set
			If (Me._IsTemporary.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._IsTemporary = value
				Me.SendPropertyChanged("IsTemporary")
			End If
		End Set
	End Property
	
	<System.Data.Linq.Mapping.AssociationAttribute(Name:="Album_PictureMetadata", Storage:="_PictureMetadatas", ThisKey:="Id", OtherKey:="AlbumId")>  _
	Public Property PictureMetadatas() As System.Data.Linq.EntitySet(Of PictureMetadata)
		Get
			Return Me._PictureMetadatas
		End Get
		Set
			Me._PictureMetadatas.Assign(value)
		End Set
	End Property
	
	<System.Data.Linq.Mapping.AssociationAttribute(Name:="User_Album", Storage:="_User", ThisKey:="UserId", OtherKey:="Id", IsForeignKey:=true)>  _
	Public Property User() As User
		Get
			Return Me._User.Entity
		End Get
		Set
			Dim previousValue As User = Me._User.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._User.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					Me._User.Entity = Nothing
					previousValue.Albums.Remove(Me)
				End If
				Me._User.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.Albums.Add(Me)
					Me._UserId = value.Id
				Else
					Me._UserId = CType(Nothing,Integer?)
				End If
				Me.SendPropertyChanged("User")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		If ((Me.PropertyChangingEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
		If ((Me.PropertyChangedEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
		End If
	End Sub
	
	Private Sub attach_PictureMetadatas(ByVal entity As PictureMetadata)
		Me.SendPropertyChanging
		entity.Album = Me
	End Sub
	
	Private Sub detach_PictureMetadatas(ByVal entity As PictureMetadata)
		Me.SendPropertyChanging
		entity.Album = Nothing
	End Sub
End Class

<System.Data.Linq.Mapping.TableAttribute(Name:="dbo.Users")>  _
Public Class User
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
	
	Private _Id As Integer
	
	Private _UserName As String
	
	Private _Albums As System.Data.Linq.EntitySet(Of Album)
	
	Public Sub New()
		MyBase.New
		Me._Albums = New System.Data.Linq.EntitySet(Of Album)(AddressOf Me.attach_Albums, AddressOf Me.detach_Albums)
	End Sub
	
	<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Id", AutoSync:=System.Data.Linq.Mapping.AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property Id() As Integer
		Get
			Return Me._Id
		End Get
		Set
			If ((Me._Id = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._Id = value
				Me.SendPropertyChanged("Id")
			End If
		End Set
	End Property
	
	<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_UserName", DbType:="NVarChar(50)")>  _
	Public Property UserName() As String
		Get
			Return Me._UserName
		End Get
		Set
			If (String.Equals(Me._UserName, value) = false) Then
				Me.SendPropertyChanging
				Me._UserName = value
				Me.SendPropertyChanged("UserName")
			End If
		End Set
	End Property
	
	<System.Data.Linq.Mapping.AssociationAttribute(Name:="User_Album", Storage:="_Albums", ThisKey:="Id", OtherKey:="UserId")>  _
	Public Property Albums() As System.Data.Linq.EntitySet(Of Album)
		Get
			Return Me._Albums
		End Get
		Set
			Me._Albums.Assign(value)
		End Set
	End Property
	
	Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		If ((Me.PropertyChangingEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
		If ((Me.PropertyChangedEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
		End If
	End Sub
	
	Private Sub attach_Albums(ByVal entity As Album)
		Me.SendPropertyChanging
		entity.User = Me
	End Sub
	
	Private Sub detach_Albums(ByVal entity As Album)
		Me.SendPropertyChanging
		entity.User = Nothing
	End Sub
End Class

<System.Data.Linq.Mapping.TableAttribute(Name:="dbo.PictureMetadata")>  _
Public Class PictureMetadata
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
	
	Private _Id As Integer
	
	Private _AlbumId As System.Nullable(Of Integer)
	
	Private _Path As String
	
	Private _Album As System.Data.Linq.EntityRef(Of Album)
	
	Public Sub New()
		MyBase.New
		Me._Album = New System.Data.Linq.EntityRef(Of Album)
	End Sub
	
	<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Id", AutoSync:=System.Data.Linq.Mapping.AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property Id() As Integer
		Get
			Return Me._Id
		End Get
		Set
			If ((Me._Id = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._Id = value
				Me.SendPropertyChanged("Id")
			End If
		End Set
	End Property
	
	<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_AlbumId", DbType:="Int")>  _
	Public Property AlbumId() As System.Nullable(Of Integer)
		Get
			Return Me._AlbumId
		End Get
		Set
			If (Me._AlbumId.Equals(value) = false) Then
				If Me._Album.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._AlbumId = value
				Me.SendPropertyChanged("AlbumId")
			End If
		End Set
	End Property
	
	<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Path", DbType:="NVarChar(255) NOT NULL", CanBeNull:=false)>  _
	Public Property Path() As String
		Get
			Return Me._Path
		End Get
		Set
			If (String.Equals(Me._Path, value) = false) Then
				Me.SendPropertyChanging
				Me._Path = value
				Me.SendPropertyChanged("Path")
			End If
		End Set
	End Property
	
	<System.Data.Linq.Mapping.AssociationAttribute(Name:="Album_PictureMetadata", Storage:="_Album", ThisKey:="AlbumId", OtherKey:="Id", IsForeignKey:=true)>  _
	Public Property Album() As Album
		Get
			Return Me._Album.Entity
		End Get
		Set
			Dim previousValue As Album = Me._Album.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._Album.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					Me._Album.Entity = Nothing
					previousValue.PictureMetadatas.Remove(Me)
				End If
				Me._Album.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.PictureMetadatas.Add(Me)
					Me._AlbumId = value.Id
				Else
					Me._AlbumId = CType(Nothing,Integer?)
				End If
				Me.SendPropertyChanged("Album")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		If ((Me.PropertyChangingEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
		If ((Me.PropertyChangedEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class
<Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "9.0.0.0"),  _
 Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
Partial Friend NotInheritable Class MySettings
	Inherits Global.System.Configuration.ApplicationSettingsBase
	
	Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()),MySettings)
	
	Public Shared ReadOnly Property [Default]() As MySettings
		Get
			Return defaultInstance
		End Get
	End Property
	
	<Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
	 Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
	 Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.ConnectionString),  _
	 Global.System.Configuration.DefaultSettingValueAttribute("Data Source=.\sqlexpress;Initial Catalog=IMAGEDATABASE;Integrated Security=True")>  _
	Public ReadOnly Property IMAGEDATABASEConnectionString() As String
		Get
			Return CType(Me("IMAGEDATABASEConnectionString"),String)
		End Get
	End Property
End Class

Namespace My
	
	<Global.Microsoft.VisualBasic.HideModuleNameAttribute(),  _
	 Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
	 Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>  _
	Friend Module MySettingsProperty
		
		<Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")>  _
		Friend ReadOnly Property Settings() As Global.Win7VBDemo.MySettings
			Get
				Return Global.Win7VBDemo.MySettings.Default
			End Get
		End Property
	End Module
End Namespace
