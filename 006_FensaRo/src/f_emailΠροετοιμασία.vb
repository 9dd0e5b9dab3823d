''' <summary>
''' Collects an email's recipient, subject, body and attachment path: the constructors fill the
''' form's editors, and change handlers copy the recipient, subject and body editors back into
''' matching properties. No handler mirrors the attachment editor, so its value stays only in that
''' editor.
''' </summary>
Public Class f_emailΠροετοιμασία


#Region " Κατασκευαστής "
    ''' <summary>
    ''' Chains with an empty subject and body, so New("x") fills only the recipient editor.
    ''' </summary>
    Public Sub New(παραληπτης As String)
        Me.New(παραληπτης, "", "")
    End Sub

    Public Sub New(παραληπτης As String, θεμα As String, κειμενο As String)
        ' Passes an empty attachment path on to the four-argument constructor.
        Me.New(παραληπτης, θεμα, κειμενο, "")
    End Sub

    ''' <summary>
    ''' InitializeComponent must run first because the editors assigned below are created there.
    ''' </summary>
    Public Sub New(παραληπτης As String, θεμα As String, κειμενο As String, αρχείοΕπισυν As String)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.ΠαραλήπτηςTextEdit.EditValue = παραληπτης
        Me.ΘέμαTextEdit.EditValue = θεμα
        Me.ΚείμενοMemoEdit.EditValue = κειμενο
        Me.ΕπισύναψηTextEdit.EditValue = αρχείοΕπισυν
    End Sub

#End Region

    ''' <summary>
    ''' Written here only through the property, which the recipient editor's change handler sets;
    ''' Nothing before that handler runs.
    ''' </summary>
    Private _Παραληπτης As String
    ''' <summary>
    ''' Ο παραλήπτης
    ''' </summary>
    Public Property Παραληπτης() As String
        Get
            Return _Παραληπτης
        End Get
        Set(value As String)
            _Παραληπτης = value
        End Set
    End Property

    Private _Θέμα As String
    ''' <summary>
    ''' Το θέμα
    ''' </summary>
    Public Property Θέμα() As String
        Get
            Return _Θέμα
        End Get
        Set(value As String)
            _Θέμα = value
        End Set
    End Property

    Private _Κείμενο As String
    ''' <summary>
    ''' Το κείμενο
    ''' </summary>
    Public Property Κείμενο() As String
        Get
            Return _Κείμενο
        End Get
        Set(value As String)
            _Κείμενο = value
        End Set
    End Property


#Region " Dialog UI Events handlers "
    ''' <summary>
    ''' Copies the editor's Object value into the String property on each edit, so the property
    ''' follows what is typed.
    ''' </summary>
    Private Sub ΠαραλήπτηςTextEdit_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles ΠαραλήπτηςTextEdit.EditValueChanged
        Παραληπτης = ΠαραλήπτηςTextEdit.EditValue
    End Sub

    Private Sub ΘέμαTextEdit_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles ΘέμαTextEdit.EditValueChanged
        Θέμα = ΘέμαTextEdit.EditValue
    End Sub

    Private Sub ΚείμενοMemoEdit_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles ΚείμενοMemoEdit.EditValueChanged
        Κείμενο = ΚείμενοMemoEdit.EditValue
    End Sub
#End Region
End Class
