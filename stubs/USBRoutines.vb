' Stand-in for the USB library calls (libusb) that release and close the CAMPac interface when
' the program ends. There is no USB device here: see hhInterface.vb for the interface itself;
' closing its handle makes it answer no more until it is opened again.

Friend Class USBRoutines

    Friend Shared Function usb_release_interface(ByVal dev As IntPtr, ByVal [interface] As Integer) As Integer
        Return 0
    End Function

    Friend Shared Function usb_close(ByVal dev As IntPtr) As Integer
        hhInterface.Close()
        Return 0
    End Function

End Class
