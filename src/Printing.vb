''' <summary>
''' Print settings that Form1 keeps as Short and NumberFormatting.Print compares with these.
''' </summary>
Namespace Printing

    Public Enum printDevice
        printer
        preview
        file
    End Enum

    Public Enum printOrientation
        portrait
        landscape
    End Enum

End Namespace
