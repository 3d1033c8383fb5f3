' Stands in for kernel32's CreateFile as Frm_sksj opens the receipt printer and cash drawer port (LPT1,
' COM1, USB001 …): the port name maps to a file of that name beside the exe, which receives (appended)
' what is sent to the device. The handle it returns is for IO.FileStream(handle, …); -1 when the file
' cannot be opened, as for a port with no device.
Module kernel32
    Public Function CreateFile(ByVal lpFileName As String, ByVal dwDesiredAccess As Integer, ByVal dwShareMode As Integer, ByVal lpSecurityAttributes As Integer, ByVal dwCreationDisposition As Integer, ByVal dwFlagsAndAttributes As Integer, ByVal hTemplateFile As Integer) As IntPtr
        Try
            Dim fs As New IO.FileStream(IO.Path.Combine(My.Application.Info.DirectoryPath, lpFileName), IO.FileMode.OpenOrCreate, IO.FileAccess.ReadWrite)
            fs.Seek(0, IO.SeekOrigin.End)
            Dim h As IntPtr = fs.SafeFileHandle.DangerousGetHandle
            '句柄交给调用者的 FileStream 关闭
            fs.SafeFileHandle.SetHandleAsInvalid()
            GC.SuppressFinalize(fs)
            Return h
        Catch ex As Exception
            Return New IntPtr(-1)
        End Try
    End Function
End Module
