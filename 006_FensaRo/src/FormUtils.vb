Imports DevExpress.XtraEditors

Public Class FormUtils
    ''' <summary>
    ''' Επιστρέφει true αν υπαρχει φορμα με αυτο το ονομα
    ''' και τη βλειπει
    ''' </summary>
    Public Function φορμαΥπαρχειΜεΤονΙδιοΤιτλο_WinForm(FormText As String, ναΤηνΚανειActive As Boolean, ParentForm As Form) As Boolean
        ' Returns True on the first MDI child whose title matches exactly (case-sensitive), and
        ' False when none matches or an exception occurs, such as a Nothing ParentForm.
        Try
            For Each f As Form In ParentForm.MdiChildren

                If f.Text = FormText Then

                    If ναΤηνΚανειActive = True Then
                        f.Activate()
                        f.Focus()
                    End If
                    Return True
                End If
            Next

            Return False
        Catch ex As Exception
            Return False
        End Try

    End Function


    ''' <summary>
    ''' Επιστρέφει true αν υπαρχει φορμα με αυτο το ονομα
    ''' και τη βλειπει
    ''' </summary>
    Public Function φορμαΥπαρχειΜεΤονΙδιοΤιτλο_DXForm(DXFormText As String, ναΤηνΚανειActive As Boolean, DXParentForm As XtraForm) As Boolean
        Try
            ' Same search as the WinForm version, but over the MDI children of an XtraForm parent.
            For Each f As Form In DXParentForm.MdiChildren

                If f.Text = DXFormText Then

                    If ναΤηνΚανειActive = True Then
                        f.Activate()
                        f.Focus()
                    End If
                    Return True
                End If
            Next

            Return False
        Catch ex As Exception
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Τοποθετεί δεδομένη φόρμα στο κέντρο της οθόνης ως προς την υποδιαίρεση
    ''' </summary>
    Sub ΣτοΚέντρο(f_ParentForm As Form, f_child As Form, Υποδιαίρεση As Integer)

        Dim FormWidth As Integer
        Dim FormHeight As Integer

        Dim L As Integer
        Dim T As Integer

        Try
            ' A floor of 4 keeps (Υποδιαίρεση - 2) at least 2, so the child always gets one slice
            ' of margin on each side.
            If Υποδιαίρεση < 4 Then Υποδιαίρεση = 4
        Catch ex As Exception
            Υποδιαίρεση = 4
        End Try


        FormWidth = CInt(Screen.PrimaryScreen.WorkingArea.Width / Υποδιαίρεση)
        FormHeight = CInt(Screen.PrimaryScreen.WorkingArea.Height / Υποδιαίρεση)

        ' For example, a working area 1920 wide with Υποδιαίρεση 4 gives FormWidth 480, Left 480
        ' and Width 960, leaving 480 free on the right.
        f_child.Left = FormWidth
        f_child.Top = FormHeight
        f_child.Width = (FormWidth * (Υποδιαίρεση - 2))
        f_child.Height = (FormHeight * (Υποδιαίρεση - 2))


        'Get the area to center in, in screen pixels
        Dim PixelRect As System.Drawing.Rectangle

        If f_ParentForm IsNot Nothing Then
            PixelRect = f_ParentForm.RectangleToScreen(f_ParentForm.ClientRectangle)
        Else
            'get working area of the screen
            PixelRect = System.Windows.Forms.Screen.FromPoint(f_child.Location).WorkingArea
        End If

        'calc form position
        L = PixelRect.Left + (PixelRect.Width - f_child.Width) \ 2
        T = PixelRect.Top + (PixelRect.Height - f_child.Height) \ 2

        'set form position
        f_child.StartPosition = FormStartPosition.Manual
        If f_child.Parent IsNot Nothing Then
            f_child.Location = f_child.Parent.PointToClient(New System.Drawing.Point(L, T))
        Else
            f_child.Location = New System.Drawing.Point(L, T)
        End If

    End Sub
End Class
