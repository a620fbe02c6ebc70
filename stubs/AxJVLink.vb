' Stand-in for the JV-Link ActiveX control (AxJVDTLabLib.AxJVLink), the client of a paid
' racing-data service, which can't be had here. It hands out the records kept on this machine in
' JVData/<dataspec>/<key>.txt beside the program, one record a line.
Namespace Global.AxJVDTLabLib

    Public Class AxJVLink
        Inherits Control
        Implements System.ComponentModel.ISupportInitialize

        Private reader As System.IO.StreamReader

        ''' <summary>The control's saved state; this stand-in reads nothing from it.</summary>
        Public Property OcxState As AxHost.State

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        Public Function JVInit(ByVal sid As String) As Integer
            Return 0
        End Function

        ''' <summary>
        ''' Opens the records kept for the dataspec and key: 0 when there are some, -1 when none.
        ''' </summary>
        Public Function JVRTOpen(ByVal dataspec As String, ByVal key As String) As Integer
            JVClose()
            Dim path As String = System.IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "JVData", dataspec, key & ".txt")
            If Not System.IO.File.Exists(path) Then Return -1
            reader = New System.IO.StreamReader(path, System.Text.Encoding.Default)
            Return 0
        End Function

        ''' <summary>
        ''' Hands back the next record in buff and returns its length, or 0 once none is left; -203,
        ''' JV-Link's code for a read with nothing opened, when no open succeeded.
        ''' </summary>
        Public Function JVRead(ByRef buff As String, ByRef size As Integer, ByRef filename As String) As Integer
            If reader Is Nothing Then Return -203
            Dim record As String = reader.ReadLine()
            buff = If(record, "")
            Return buff.Length
        End Function

        Public Function JVClose() As Integer
            If reader IsNot Nothing Then reader.Close()
            reader = Nothing
            Return 0
        End Function

    End Class

End Namespace
