''' <summary>
''' Shows the size and free space of drive C in megabytes, read once when the form loads through the
''' Win32 GetDiskFreeSpace call; the exit button closes the form.
''' </summary>
Public Class DriveSpaceForm
    Private Declare Function GetDiskFreeSpace Lib "kernel32" Alias "GetDiskFreeSpaceA" (ByVal lpRootPathName As String, ByRef lpSectorsPerCluster As Integer, ByRef lpBytesPerSector As Integer, ByRef lpNumberOfFreeClusters As Integer, ByRef lpTotalNumberOfClusters As Integer) As Integer

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private Sub ExitButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitButton.Click
        Me.Close()
    End Sub

    Private Sub DriveSpaceForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        retValue = GetDiskFreeSpace("C:\", Sectors, Bytes, freeClusters, totalClusters)
        If retValue > 0 Then

            ' Sectors per cluster times bytes per sector gives bytes per cluster, done in Double
            ' so large drives cannot overflow Integer, e.g. 8 × 512 × 1,000,000 = 4,096,000,000
            ' bytes.
            DiskSize = (CDbl(Sectors) * CDbl(Bytes)) * (totalClusters)
            FreeSpace = (CDbl(Sectors) * CDbl(Bytes)) * (freeClusters)

            ' Two divisions by 1024 turn bytes into megabytes: 3906.25 for that example.
            DiskSize = (DiskSize / 1024) / 1024
            FreeSpace = (FreeSpace / 1024) / 1024

            TotalSizeTextBox.Text = DiskSize
            FreeSpaceTextBox.Text = FreeSpace
        Else
            TotalSizeTextBox.Text = "Not Available"
            FreeSpaceTextBox.Text = "Not Available"
        End If
    End Sub
End Class
