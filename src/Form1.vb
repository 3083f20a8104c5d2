Imports ADwin.Driver


''' <summary>
''' Boots the device, loads process 1 and polls its parameters to show min and max.
''' </summary>
Public Class Form1

    'Project Bas_dmo1 - Demo program for ADwin-.Net

    'how to use Basic-Parameters, read a Parameter
    Private INDEX_PAR_MIN As Integer = 1
    Private INDEX_PAR_MAX As Integer = 2
    Private INDEX_PAR_10 As Integer = 10

    Private process As String = "C:\ADwin\ADbasic\samples_ADwin\BAS_DMO1.t91"

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub

    <STAThread()> Public Shared Sub Main()
        System.Windows.Forms.Application.Run(My.Forms.Form1)
    End Sub

#Region " Just 'static' lines to set some parameters for my ADwin device "

    Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'if you have more the one ADwin device, set here the device number you want to
        'work with
        '(default is device number 1)
        ADwinSystem1.DeviceNumber = 1

        'Initialize and load our ADwin system

        Try
            'Boot the ADwin
            ADwinSystem1.Boot(ProcessorType.T9)
            'Load the Basic - Process
            ADwinSystem1.Processes(1).Load(process)
            Linfo.ForeColor = System.Drawing.Color.Black
            Linfo.Text = "Boot and load process successfully"
            ' Start stays disabled unless both boot and load succeed.
            BStart.Enabled = True
        Catch ex As ADwinSystemException
            Linfo.Text = " Boot and/or Load ADwin System failed!"
        End Try

    End Sub
#End Region

#Region " What you (or your customer) want to do with your application "
    Private Sub BStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BStart.Click
        BStop.Enabled = True
        BStart.Enabled = False

        'now you have to check, whether your ADwin device is ready to start with an acquisition (or control) process.
        'if necessary, boot and/or load your ADwin device. 
        'if not: It is better to rise an appropriate exception

        'Start the booted process
        Try
            ADwinSystem1.Processes(1).Start()
            ' Polling begins only after the process has started.
            Timer1.Enabled = True
            Linfo.ForeColor = System.Drawing.Color.Black
            Linfo.Text = "Process started successfully"
        Catch ex As ADwinSystemException
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub BStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BStop.Click
        BStop.Enabled = False
        BStart.Enabled = True

        'Stop the process
        Try
            ADwinSystem1.Processes(1).Stop()
            Linfo.ForeColor = System.Drawing.Color.Black
            Linfo.Text = "Process stopped successfully"
        Catch ex As ADwinSystemException
            MessageBox.Show(ex.Message)
        End Try
        ' This is outside the Try, so polling stops even when Stop fails.
        Timer1.Enabled = False
    End Sub

    Private Sub BQuit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BQuit.Click
        Close()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' If the read below fails, this zero-filled array is kept, so Par_10 reads as 0 and the
        ' boxes stay unchanged.
        Dim pars(80) As Integer
        Dim i_max, i_min As Integer
        Dim get_reset_par As Integer

        'Read values Par_MIN, Par_MAX from an ADbasic-Process
        Try
            ' Index base One makes pars(1) hold Par_1, so the INDEX_PAR_ values are used as Par
            ' numbers directly.
            pars = ADwinSystem1.Pars.GetAsArray(FirstArrayIndex.One)
        Catch ex As ADwinSystemException
            ' Polling ends here, so the timer opens no further box while this one is shown.
            Timer1.Enabled = False
            System.Windows.Forms.MessageBox.Show(ex.Message)
        End Try

        get_reset_par = pars(Me.INDEX_PAR_10)
        ' The values are shown only while Par_10 is 1; otherwise the boxes keep their last values.
        If get_reset_par = 1 Then
            i_min = pars(Me.INDEX_PAR_MIN)
            i_max = pars(Me.INDEX_PAR_MAX)
            TBmin.Text = i_min.ToString()
            TBmax.Text = i_max.ToString()
        End If
    End Sub
#End Region

End Class
