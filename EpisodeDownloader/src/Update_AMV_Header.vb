' Zeroes two four-byte fields of an existing file in place. UpdateHeader opens the file read-write
' into the shared stream, and Update then writes at offsets 4 and 16. Update depends on that
' stream being opened first, and failures in either method are logged, not thrown.
Imports System.IO

Public Class Update_AMV_Header
    Shared myStream As FileStream
    Public Shared Sub UpdateHeader(ByVal filename As String)
        Try
            myStream = New FileStream(filename, FileMode.Open, FileAccess.ReadWrite)
            ' GetBytes of an Integer gives four zero bytes, so offsets 4 to 7 and 16 to 19 are
            ' cleared.
            Dim bytes As Byte() = BitConverter.GetBytes(0)
            Update(4, bytes.Length, bytes)
            Update(16, bytes.Length, bytes)
            myStream.Close()
        Catch ex As Exception
            Tools.log(ex.ToString, True)
        End Try
    End Sub

    Private Shared Sub Update(ByVal pos As Integer, ByVal length As Integer, ByVal bytes As Byte())
        Try
            myStream.Seek(pos, SeekOrigin.Begin)

            myStream.Write(bytes, 0, bytes.Length)
            ' Pads with zero bytes up to length; these callers pass bytes.Length, so nothing is
            ' added.
            If bytes.Length < length Then
                While length > bytes.Length
                    myStream.WriteByte(0)
                    length -= 1
                End While
            End If

            myStream.Flush()

        Catch ex As Exception
            Tools.log(ex.ToString, True)
        End Try
    End Sub
End Class
