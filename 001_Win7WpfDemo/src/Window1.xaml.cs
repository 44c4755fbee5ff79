using System;
using System.Windows;
using System.Windows.Controls;

namespace Win7WpfDemo
{
    /// <summary>
    /// Window1: all images, and the images of the album chosen in cbAlbums
    /// </summary>
    public partial class Window1 : Window
    {
        private ImageData oData = new ImageData();

        public Window1()
        {
            InitializeComponent();
            myDataGrid.ItemsSource = oData.GetImages();
            cbAlbums.DisplayMemberPath = "Name";
            cbAlbums.SelectedValuePath = "Id";
            cbAlbums.ItemsSource = oData.GetAlbums();
        }

        private void cbAlbums_SelectionChanged(object sender, SelectionChangedEventArgs e)
        {
            // SelectedValue holds the album Id; with no selection, Convert gives 0.
            myDataGrid.ItemsSource = oData.GetImages(Convert.ToInt32(cbAlbums.SelectedValue));
        }
    }
}
