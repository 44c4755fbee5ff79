' Stand-in for the WPF Toolkit's DataGrid: the .NET Framework holds it as System.Windows.Controls.DataGrid.
Namespace Microsoft.Windows.Controls

    Public Class DataGrid
        Inherits System.Windows.Controls.DataGrid
    End Class

End Namespace
