''' <summary>Shown when output to the devices is lost or no device is found.</summary>
Friend Class NoDeviceForm
    Inherits System.Windows.Forms.Form
End Class
