Imports System.Management

Namespace ROOT.CIMV2
    ''' <summary>
    ''' One WMI Win32_Processor instance (root\CIMV2), named by its path; each property reads the
    ''' instance's value of that name.
    ''' </summary>
    Public Class Processor
        Inherits System.ComponentModel.Component

        Private PrivateLateBoundObject As ManagementObject

        Public Sub New(ByVal path As ManagementPath)
            PrivateLateBoundObject = New ManagementObject(path)
        End Sub

        Public ReadOnly Property ProcessorId() As String
            Get
                Return CStr(PrivateLateBoundObject("ProcessorId"))
            End Get
        End Property

        Public ReadOnly Property Architecture() As UShort
            Get
                Return CUShort(PrivateLateBoundObject("Architecture"))
            End Get
        End Property

        Public ReadOnly Property MaxClockSpeed() As UInteger
            Get
                Return CUInt(PrivateLateBoundObject("MaxClockSpeed"))
            End Get
        End Property
    End Class
End Namespace
