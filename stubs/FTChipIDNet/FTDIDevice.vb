' Stand-in for FTDI's FTChipIDNet wrapper, which is not to be had here. Main imports the class
' FTChipIDNet.FTDIDevice and calls none of its members, so the class is empty.
Namespace FTChipIDNet
    Public Class FTDIDevice
    End Class
End Namespace
