''' <summary>
''' Holds identifying data about a device, whose constructor fills each string property with runs of
''' spaces of fixed width (4 to 150 characters) and leaves the numeric properties at zero.
''' </summary>
Public Class GeneralInf
    Public Property DeviceId As UInt16
    Public Property FlashSize As Integer
    Public Property BootloaderVersion As Integer
    Public Property Type As String
    Public Property Cpu As String
    Public Property Name As String
    Public Property Series As String
    Public Property Description As String
    Public Property RevisionId As String
    Public Property Board As String

    Public Sub New()
        Me.Type = Space(4)
        Me.Cpu = Space(20)
        Me.Name = Space(100)
        Me.Series = Space(100)
        Me.Description = Space(150)
        Me.RevisionId = Space(8)
        Me.Board = Space(100)
    End Sub
End Class
