<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Window1
    Inherits System.Windows.Window
    Implements System.Windows.Markup.IComponentConnector
    
    '''<summary>
    '''Group1 Name Field
    '''</summary>
    '''<remarks></remarks>
    Friend WithEvents Group1 As Microsoft.Windows.Controls.Ribbon.RibbonGroup
    
    '''<summary>
    '''Group2 Name Field
    '''</summary>
    '''<remarks></remarks>
    Friend WithEvents Group2 As Microsoft.Windows.Controls.Ribbon.RibbonGroup
    
    '''<summary>
    '''Group3 Name Field
    '''</summary>
    '''<remarks></remarks>
    Friend WithEvents Group3 As Microsoft.Windows.Controls.Ribbon.RibbonGroup
    
    '''<summary>
    '''Group4 Name Field
    '''</summary>
    '''<remarks></remarks>
    Friend WithEvents Group4 As Microsoft.Windows.Controls.Ribbon.RibbonGroup
    
    '''<summary>
    '''Group5 Name Field
    '''</summary>
    '''<remarks></remarks>
    Friend WithEvents Group5 As Microsoft.Windows.Controls.Ribbon.RibbonGroup
    
    '''<summary>
    '''Group6 Name Field
    '''</summary>
    '''<remarks></remarks>
    Friend WithEvents Group6 As Microsoft.Windows.Controls.Ribbon.RibbonGroup
    
    '''<summary>
    '''cbAlbums Name Field
    '''</summary>
    '''<remarks></remarks>
    Friend WithEvents cbAlbums As System.Windows.Controls.ComboBox
    
    '''<summary>
    '''txtTaskName Name Field
    '''</summary>
    '''<remarks></remarks>
    Friend WithEvents txtTaskName As System.Windows.Controls.TextBox
    
    '''<summary>
    '''txtTaskLink Name Field
    '''</summary>
    '''<remarks></remarks>
    Friend WithEvents txtTaskLink As System.Windows.Controls.TextBox
    
    '''<summary>
    '''btnAddTask Name Field
    '''</summary>
    '''<remarks></remarks>
    Friend WithEvents btnAddTask As System.Windows.Controls.Button
    
    '''<summary>
    '''mySlider Name Field
    '''</summary>
    '''<remarks></remarks>
    Friend WithEvents mySlider As System.Windows.Controls.Slider
    
    '''<summary>
    '''cbType Name Field
    '''</summary>
    '''<remarks></remarks>
    Friend WithEvents cbType As System.Windows.Controls.ComboBox
    
    '''<summary>
    '''myDataGrid Name Field
    '''</summary>
    '''<remarks></remarks>
    Friend WithEvents myDataGrid As Microsoft.Windows.Controls.DataGrid
    
    '''<summary>
    '''uxList Name Field
    '''</summary>
    '''<remarks></remarks>
    Friend WithEvents uxList As System.Windows.Controls.ListBox
    
    Private _contentLoaded As Boolean
    
    '''<summary>
    '''InitializeComponent
    '''</summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Sub InitializeComponent() Implements System.Windows.Markup.IComponentConnector.InitializeComponent
        If _contentLoaded Then
            Return
        End If
        _contentLoaded = true
        Dim resourceLocater As System.Uri = New System.Uri("/Win7VBDemo;component/window1.xaml", System.UriKind.Relative)
        System.Windows.Application.LoadComponent(Me, resourceLocater)
    End Sub
    
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Sub System_Windows_Markup_IComponentConnector_Connect(ByVal connectionId As Integer, ByVal target As Object) Implements System.Windows.Markup.IComponentConnector.Connect
        If (connectionId = 1) Then
            
            Dim typedTarget As Microsoft.Windows.Controls.Ribbon.RibbonCommand = CType(target,Microsoft.Windows.Controls.Ribbon.RibbonCommand)
            AddHandler typedTarget.CanExecute, New System.Windows.Input.CanExecuteRoutedEventHandler(AddressOf Me.RibbonCommand_CanExecute)
            AddHandler typedTarget.Executed, New System.Windows.Input.ExecutedRoutedEventHandler(AddressOf Me.RibbonCommand_Executed)
            Return
        End If
        If (connectionId = 2) Then
            
            Dim typedTarget As Microsoft.Windows.Controls.Ribbon.RibbonCommand = CType(target,Microsoft.Windows.Controls.Ribbon.RibbonCommand)
            AddHandler typedTarget.CanExecute, New System.Windows.Input.CanExecuteRoutedEventHandler(AddressOf Me.RibbonCommand_CanExecute)
            AddHandler typedTarget.Executed, New System.Windows.Input.ExecutedRoutedEventHandler(AddressOf Me.RibbonCommand_Executed)
            Return
        End If
        If (connectionId = 3) Then
            
            Dim typedTarget As Microsoft.Windows.Controls.Ribbon.RibbonCommand = CType(target,Microsoft.Windows.Controls.Ribbon.RibbonCommand)
            AddHandler typedTarget.CanExecute, New System.Windows.Input.CanExecuteRoutedEventHandler(AddressOf Me.RibbonCommand_CanExecute)
            AddHandler typedTarget.Executed, New System.Windows.Input.ExecutedRoutedEventHandler(AddressOf Me.RibbonCommand_Executed)
            Return
        End If
        If (connectionId = 4) Then
            
            Dim typedTarget As Microsoft.Windows.Controls.Ribbon.RibbonCommand = CType(target,Microsoft.Windows.Controls.Ribbon.RibbonCommand)
            AddHandler typedTarget.CanExecute, New System.Windows.Input.CanExecuteRoutedEventHandler(AddressOf Me.RibbonCommand_CanExecute)
            AddHandler typedTarget.Executed, New System.Windows.Input.ExecutedRoutedEventHandler(AddressOf Me.RibbonCommand_Executed)
            Return
        End If
        If (connectionId = 5) Then
            
            Dim typedTarget As Microsoft.Windows.Controls.Ribbon.RibbonCommand = CType(target,Microsoft.Windows.Controls.Ribbon.RibbonCommand)
            AddHandler typedTarget.CanExecute, New System.Windows.Input.CanExecuteRoutedEventHandler(AddressOf Me.RibbonCommand_CanExecute)
            AddHandler typedTarget.Executed, New System.Windows.Input.ExecutedRoutedEventHandler(AddressOf Me.RibbonCommand_Executed)
            Return
        End If
        If (connectionId = 6) Then
            
            Dim typedTarget As Microsoft.Windows.Controls.Ribbon.RibbonCommand = CType(target,Microsoft.Windows.Controls.Ribbon.RibbonCommand)
            AddHandler typedTarget.CanExecute, New System.Windows.Input.CanExecuteRoutedEventHandler(AddressOf Me.RibbonCommand_CanExecute)
            AddHandler typedTarget.Executed, New System.Windows.Input.ExecutedRoutedEventHandler(AddressOf Me.RibbonCommand_Executed)
            Return
        End If
        If (connectionId = 7) Then
            Me.Group1 = CType(target,Microsoft.Windows.Controls.Ribbon.RibbonGroup)
            Return
        End If
        If (connectionId = 8) Then
            Me.Group2 = CType(target,Microsoft.Windows.Controls.Ribbon.RibbonGroup)
            Return
        End If
        If (connectionId = 9) Then
            Me.Group3 = CType(target,Microsoft.Windows.Controls.Ribbon.RibbonGroup)
            Return
        End If
        If (connectionId = 10) Then
            Me.Group4 = CType(target,Microsoft.Windows.Controls.Ribbon.RibbonGroup)
            Return
        End If
        If (connectionId = 11) Then
            Me.Group5 = CType(target,Microsoft.Windows.Controls.Ribbon.RibbonGroup)
            Return
        End If
        If (connectionId = 12) Then
            Me.Group6 = CType(target,Microsoft.Windows.Controls.Ribbon.RibbonGroup)
            Return
        End If
        If (connectionId = 13) Then
            Me.cbAlbums = CType(target,System.Windows.Controls.ComboBox)
            
            AddHandler Me.cbAlbums.SelectionChanged, New System.Windows.Controls.SelectionChangedEventHandler(AddressOf Me.cbAlbums_SelectionChanged)
            Return
        End If
        If (connectionId = 14) Then
            Me.txtTaskName = CType(target,System.Windows.Controls.TextBox)
            Return
        End If
        If (connectionId = 15) Then
            Me.txtTaskLink = CType(target,System.Windows.Controls.TextBox)
            Return
        End If
        If (connectionId = 16) Then
            Me.btnAddTask = CType(target,System.Windows.Controls.Button)
            
            AddHandler Me.btnAddTask.Click, New System.Windows.RoutedEventHandler(AddressOf Me.btnAddTask_Click)
            Return
        End If
        If (connectionId = 17) Then
            Me.mySlider = CType(target,System.Windows.Controls.Slider)
            
            AddHandler Me.mySlider.ValueChanged, New System.Windows.RoutedPropertyChangedEventHandler(Of Double)(AddressOf Me.mySlider_ValueChanged)
            Return
        End If
        If (connectionId = 18) Then
            Me.cbType = CType(target,System.Windows.Controls.ComboBox)
            
            AddHandler Me.cbType.SelectionChanged, New System.Windows.Controls.SelectionChangedEventHandler(AddressOf Me.cbType_SelectionChanged)
            Return
        End If
        If (connectionId = 19) Then
            Me.myDataGrid = CType(target,Microsoft.Windows.Controls.DataGrid)
            Return
        End If
        If (connectionId = 20) Then
            Me.uxList = CType(target,System.Windows.Controls.ListBox)
            Return
        End If
        Me._contentLoaded = true
    End Sub
End Class
