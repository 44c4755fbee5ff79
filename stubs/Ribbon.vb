' Stand-in for the WPF Ribbon preview library (RibbonControlsLibrary), with only the members 003 uses.
Imports System.Windows
Imports System.Windows.Controls
Imports System.Windows.Input

Namespace Microsoft.Windows.Controls.Ribbon

    ''' <summary>
    ''' A command for a ribbon button: the button's CanExecute and Executed are raised as this command's events.
    ''' </summary>
    Public Class RibbonCommand
        Inherits RoutedCommand

        Public Shadows Event CanExecute As CanExecuteRoutedEventHandler
        Public Event Executed As ExecutedRoutedEventHandler

        Public Sub New()
            CommandManager.RegisterClassCommandBinding(GetType(UIElement), New CommandBinding(Me,
                Sub(sender, e) RaiseEvent Executed(sender, e),
                Sub(sender, e) RaiseEvent CanExecute(sender, e)))
        End Sub
    End Class

    ''' <summary>
    ''' A group of ribbon buttons.
    ''' </summary>
    Public Class RibbonGroup
        Inherits StackPanel
    End Class

End Namespace
