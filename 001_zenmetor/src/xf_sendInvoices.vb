''' <summary>
''' Sends one document, identified by the id given to the constructor, on a BackgroundWorker as soon
''' as the form is shown, then closes itself when the work ends. The id lives in TextEdit1 through
''' the property. DoWork calls the send method and keeps the response and its status code in public
''' fields. ProgressChanged moves the status code to MemoEdit1 on the UI thread. RunWorkerCompleted
''' shows any error and closes the form.
''' </summary>
Public Class xf_sendInvoices

    Sub New(ByVal idΠαραστατικου As Object)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.εναρξηBackgroundSimpleButton.Text = "Start"
        Me.cancelBackgroundWorkerSimpleButton.Text = "Cancel"
        ' The property writes to TextEdit1, so this assignment must come after InitializeComponent
        ' has created that control.
        _idΠαραστατικουPropObj = idΠαραστατικου


    End Sub
    Private Sub xf_sendInvoices_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        Me.Dispose()
    End Sub

    Private Sub xf_sendInvoices_Shown(sender As Object, e As System.EventArgs) Handles Me.Shown
        εναρξηBackgroundSimpleButton_Click(Nothing, Nothing)
    End Sub
    Public Property _idΠαραστατικουPropObj As Object
        Get
            Return Me.TextEdit1.EditValue
        End Get
        Set(value As Object)
            Me.TextEdit1.EditValue = value
        End Set
    End Property

    Private Sub εναρξηBackgroundSimpleButton_Click(sender As System.Object, e As System.EventArgs) Handles εναρξηBackgroundSimpleButton.Click
        Me.εναρξηBackgroundSimpleButton.Enabled = False
        Me.cancelBackgroundWorkerSimpleButton.Enabled = True
        ' These flags must be set before RunWorkerAsync, because ReportProgress throws when
        ' WorkerReportsProgress is False.
        BackgroundWorker1.WorkerReportsProgress = True
        BackgroundWorker1.WorkerSupportsCancellation = True
        BackgroundWorker1.RunWorkerAsync()
    End Sub

    Private Sub cancelBackgroundWorkerSimpleButton_Click_1(sender As System.Object, e As System.EventArgs) Handles cancelBackgroundWorkerSimpleButton.Click
        Me.cancelBackgroundWorkerSimpleButton.Enabled = False
        BackgroundWorker1.CancelAsync()
    End Sub

    Public mm As String
    Public cl_response As ΑΑΔΕ.myDATA.ResponseClassesFromMyDATA.ResponseDoc

    Private Sub BackgroundWorker1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        cl_response = zenmetor.ΑΑΔΕ.ΕΝΤΟΛΕΣ.διαβιβασης.εντολεςΔιαβιβασης.στειλεΠαραστατικο_χωριςΧρησηΠαραλληλουΝηματος(Me._idΠαραστατικουPropObj)
        ' DoWork runs off the UI thread, so the status is kept in mm and ReportProgress(0) hands
        ' it to ProgressChanged, which may touch controls.
        mm = cl_response.response.statusCode
        BackgroundWorker1.ReportProgress(0)
    End Sub

    Private Sub BackgroundWorker1_ProgressChanged(ByVal sender As System.Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles BackgroundWorker1.ProgressChanged

        Me.MemoEdit1.EditValue = mm
    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted

        If e.Error IsNot Nothing Then
            ' Any exception raised in DoWork arrives here as e.Error rather than being thrown.
            System.Windows.Forms.MessageBox.Show(Me, e.Error.Message, Me.Text, System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
        ElseIf e.Cancelled Then
        Else
            'work is already done on DoWork(...)
        End If

        Me.εναρξηBackgroundSimpleButton.Enabled = True
        Me.cancelBackgroundWorkerSimpleButton.Enabled = False
        ' The form closes in every outcome, whether the work failed, was cancelled or succeeded.
        Me.Close()
    End Sub
End Class
