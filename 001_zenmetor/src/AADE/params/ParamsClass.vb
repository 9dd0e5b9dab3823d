' Saves and restores the main form's window state, position and size in _params.xml beside the
' executable, by serializing this class's five properties. Loading first writes the file from the
' form's current geometry if it is missing. If the read yields nothing, it deletes the file and
' retries once. The instance in use is xf_main._params, so saving copies the form into it first
' and restoring copies it back to the form.
Namespace ΑΑΔΕ.params
Public Class ParamsClass
    Property _winstate As FormWindowState
    Property _top As Integer
    Property _left As Integer
    Property _width As Integer
    Property _height As Integer

    Public Function αποσεριοποιησηΤου_params() As ParamsClass
        Dim myP As ParamsClass
        ' Counts passes: 1 on the first read and 2 after the file has been deleted, which stops a
        ' second retry.
        Dim c As Integer = 1
        Try

NEMYP:
            Dim onomaArxeiou As String = My.Application.Info.DirectoryPath & "\_params.xml"
            If Not IO.File.Exists(onomaArxeiou) Then
                ' On the first run the form's current geometry is written, so the read below
                ' returns what is already on screen.
                With My.Forms.xf_main
                    ._params._winstate = .WindowState
                    ._params._top = .Top
                    ._params._left = .Left
                    ._params._width = .Width
                    ._params._height = .Height
                End With

                κανεΤο_params_XML()
            End If

            Dim deserializer As New Xml.Serialization.XmlSerializer(GetType(ParamsClass))
            Using readfileStream As New IO.FileStream(onomaArxeiou, IO.FileMode.Open)
                Using textReader As New IO.StreamReader(readfileStream)
                    Try
                        ' A deserialization error is shown and leaves myP as Nothing, which
                        ' triggers the retry below.
                        myP = DirectCast(deserializer.Deserialize(textReader), ParamsClass)
                    Catch ex As Exception
                        MsgBox(ex.ToString)
                    End Try
                End Using
            End Using

            ' Deletes the unreadable file and jumps back, which recreates it from the form. If the
            ' second read also fails, Nothing is returned.
            If myP Is Nothing And c = 1 Then
                IO.File.Delete(onomaArxeiou)
                c = 2
                GoTo NEMYP
            End If

        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
        Return myP
    End Function


    ''' <summary>
    ''' Expects _params to already hold loaded values. WindowState is applied before the bounds.
    ''' </summary>
    Sub ρυθμισεΔιαστασεις_mainForm()
        With My.Forms.xf_main
            .WindowState = ._params._winstate
            .Left = ._params._left
            .Top = ._params._top
            .Width = ._params._width
            .Height = ._params._height
        End With
    End Sub

    Sub κανεΤο_params_XML()


        Try
            With My.Forms.xf_main
                ._params._winstate = .WindowState
                ._params._top = .Top
                ._params._left = .Left
                ._params._width = .Width
                ._params._height = .Height
            End With
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try

        Dim serializer As New Xml.Serialization.XmlSerializer(GetType(ParamsClass))

        ' StreamWriter overwrites any existing _params.xml.
        Using writer As New IO.StreamWriter(My.Application.Info.DirectoryPath & "\_params.xml")

            Try
                serializer.Serialize(writer, My.Forms.xf_main._params)
                writer.Close()
            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try
        End Using
    End Sub

End Class
End Namespace
