''' <summary>
''' Lets the user edit one row of the Transactions table, chosen by EditedTransId. On load, the
''' row's stored in and out times, hours, tariff and total are shown as labels, and the in and out
''' values seed the date and time pickers. The recalculate button checks the pickers and the
''' selected job, joins each date with its time, and works out hours and pay from the seconds
''' between them, keeping the results in form fields. The save button reruns that recalculation
''' first and writes the fields back with chadd set true only when Recalculated ends up True.
''' </summary>
Public Class TransEditFrm
    ''' <summary>
    ''' These fields hold the results of the last recalculation, which the save handler copies into
    ''' the UPDATE parameters.
    ''' </summary>
    Dim NewInDate As DateTime
    Dim NewOutDate As Date
    Dim TmpTar As Double
    Dim NewHours As Double
    Dim NewPaySumm As Double
    Dim NewSec As Long
    ' True only when the last Пересчёт passed all its checks; Save writes nothing otherwise.
    Dim Recalculated As Boolean

#Region "FormLoad"
    Private Sub TransEditFrm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If AlwaysOnTop Then
            Me.TopMost = True
        End If
        '======================================================
        '-------------------Запросы к базе---------------------
        '======================================================
        JobsTableAdapter.Fill(Me.PunchDataSet.Jobs)
        '------------------------------------------------------
        '==============Заполнение формы========================
        Dim Comm As New OleDb.OleDbCommand
        Dim Conn As New OleDb.OleDbConnection
        Conn.ConnectionString = My.Settings.GlobalCnn
        Comm.Connection = Conn
        Comm.CommandType = CommandType.Text
        'Заполняем старую транзакцию
        Comm.CommandText = "SELECT * FROM Transactions WHERE tid = ?"
        Comm.Parameters.AddWithValue("tid", EditedTransId)
        Conn.Open()
        ' The single row is read by position, so the indexes below rely on the column order that
        ' SELECT * returns.
        Dim rdr As OleDb.OleDbDataReader = Comm.ExecuteReader()
        rdr.Read()
        InLab.Text = rdr.GetValue(2).ToString
        OutLab.Text = rdr.GetValue(3).ToString
        HoursLab.Text = rdr.GetValue(8).ToString
        TariffLab.Text = rdr.GetValue(4).ToString
        SummLab.Text = rdr.GetValue(5).ToString
        'Заполняем новую транзакцию
        NewDateInPK.DateTime = rdr.GetValue(2).ToString
        NewDateOutPK.DateTime = rdr.GetValue(3).ToString
        NewTimeInPK.Time = rdr.GetValue(2).ToString
        NewTimeOutPK.Time = rdr.GetValue(3).ToString
        rdr.Close()
        Conn.Close()

    End Sub
#End Region

    Private Sub RecalcTransBtn_Click(sender As Object, e As EventArgs) Handles RecalcTransBtn.Click
        ' Every validation failure below returns early with Recalculated still False, which also
        ' stops a save that called this handler.
        Recalculated = False
        If NewDateInPK.EditValue Is Nothing Or NewDateOutPK.EditValue Is Nothing Or _
        NewTimeInPK.EditValue Is Nothing Or NewTimeOutPK.EditValue Is Nothing Then
            MsgBox("Даты транзакции не выбраны.")
            Exit Sub
        End If
        ' This compares only the date pickers, so the full timestamps are compared again after the
        ' times are joined, to catch a same-day out time that comes before the in time.
        If NewDateInPK.EditValue > NewDateOutPK.EditValue Then
            MsgBox("Дата транзакции 'с' больше даты транзакции 'по'.")
            Exit Sub
        End If
        If JobTxt.EditValue Is Nothing Then
            MsgBox("Выберите должность")
            JobTxt.Focus()
            Exit Sub
        End If

        'Пересчёт
        NewInDate = NewDateInPK.Text & " " & NewTimeInPK.Text
        ' The date and time texts are joined and converted implicitly to dates, so the parse
        ' follows the current culture's formats.
        NewOutDate = NewDateOutPK.Text & " " & NewTimeOutPK.Text
        If NewInDate > NewOutDate Then
            MsgBox("Дата транзакции 'с' больше даты транзакции 'по'.")
            Exit Sub
        End If
        TmpTar = JobTxt.EditValue
        ' Hours are the seconds divided by 3600, rounded to 4 places, so 08:00 to 10:30 gives 9000
        ' s and 2.5 hours.
        NewHours = Math.Round(DateDiff(DateInterval.Second, NewInDate, NewOutDate) / 60 / 60, 4)
        NewHoursLab.Text = NewHours.ToString
        ' The job value is used as an hourly rate, so a tariff of 300 over 9000 s gives 300 / 3600
        ' * 9000 = 750.00.
        NewPaySumm = Math.Round(TmpTar / 3600 * DateDiff(DateInterval.Second, NewInDate, NewOutDate), 2)
        NewSummLab.Text = CStr(NewPaySumm)
        NewSec = DateDiff(DateInterval.Second, NewInDate, NewOutDate)
        Recalculated = True
    End Sub

    Private Sub UpdateTransBtn_Click(sender As Object, e As EventArgs) Handles UpdateTransBtn.Click
        ' Recalculating here makes the saved values match the current pickers and job, even if
        ' they changed after the last manual recalculation.
        RecalcTransBtn_Click(sender, e)
        If Not Recalculated Then Exit Sub
        ' Any runtime error after this point jumps to err, which reports it and leaves the form
        ' open.
        On Error GoTo err
        Dim Comm As New OleDb.OleDbCommand
        Dim Conn As New OleDb.OleDbConnection
        Conn.ConnectionString = My.Settings.GlobalCnn
        Comm.Connection = Conn
        Comm.CommandType = CommandType.Text
        Comm.CommandText = "UPDATE Transactions SET InDate = ?, OutDate  = ?, Tariff  = ? ,TotalCost = ?" & _
        ",TotalSeconds = ?,TotalHours = ?,chadd = true WHERE tid = ?"
        ' The parameters are added in the same order as the ? marks, because OLE DB binds them by
        ' position, not by name.
        Comm.Parameters.Add("InDate", OleDb.OleDbType.Date).Value = NewInDate
        Comm.Parameters.Add("OutDate", OleDb.OleDbType.Date).Value = NewOutDate
        Comm.Parameters.AddWithValue("Tariff", TmpTar)
        Comm.Parameters.AddWithValue("TotalCost", NewPaySumm)
        Comm.Parameters.Add("TotalSeconds", OleDb.OleDbType.Double).Value = NewSec
        Comm.Parameters.AddWithValue("TotalHours", NewHours)
        Comm.Parameters.AddWithValue("tid", EditedTransId)
        Conn.Open()
        Comm.ExecuteNonQuery()
        Conn.Close()
        ' The form closes only after the update has run without error.
        Me.Close()
        Exit Sub
err:
        MsgBox(Err.Number & " - " & Err.Description)
        Conn.Close()
    End Sub
End Class
