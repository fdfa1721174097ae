' Counts input edges on eight channels of an I/O module in a chosen slot, and shows the counts in
' a Windows Forms window. The init button does the setup: it resets the counters, initializes the
' module and arms each channel for rising or falling edges. It then installs Interrupt_Fun as the
' interrupt callback and, on success, starts the timer. Interrupt_Fun and the clear button share
' the counters under a lock on RisingEdgeCnt, while each timer tick copies the counts into text
' boxes. Stop and form close remove the callback again.
Imports PACNET
Imports pac_i8048WNet
Imports pac_i8048WNet.pac8048W


	
Public Class Form1
    Private Const ChannelMax As Integer = 8

	''' <summary>
	''' Set by the init button and then used by the callback, the timer, stop and close, so all of
	''' them address the same slot.
	''' </summary>
	Dim iSlot as Integer = 0
	''' <summary>
	''' Sum of every rising and falling event counted on all channels.
	''' </summary>
	Dim TotalCnt As UInt32
	''' <summary>
	''' One entry per channel, indices 0 to ChannelMax - 1.
	''' </summary>
	Dim RisingEdgeCnt(ChannelMax - 1) As UInt32
	Dim FallingEdgeCnt(ChannelMax - 1) As UInt32
	Dim SecondCnt As UInt32 = 0
	''' <summary>
	''' A field, so the collector keeps the delegate that the installed ISR calls.
	''' </summary>
	Dim myCallback As PAC_CALLBACK_FUNC

    Declare Sub PAC_OUTP Lib "WinpacSDK.dll" Alias "_pac_outp" (ByVal addr As Integer, ByVal val As Byte)


	''' <summary>
	''' Application.Run uses the form's default instance.
	''' </summary>
	Public Shared Sub Main()
		' Start a windows message loop for the form.
		Application.Run(Form1)
	End Sub

	Private Sub Form1_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
		' Defaults to slot 0 and trigger index 0, which selects rising edges.
		cmbSlot.SelectedIndex = 0
		cmbTriggerType.SelectedIndex = 0
	End Sub

	Private Sub txtInit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles txtInit.Click
        DIM iRet as Integer
		DIM dwErr as UInt32

        ' The combo index is used as the slot number, so the item order in cmbSlot must match the
        ' slot numbers.
        iSlot = cmbSlot.SelectedIndex
        dim iTriggerType as Integer = cmbTriggerType.SelectedIndex
        Dim intLowPriority As Integer = 97

        Backplane.pac_EnableRetrigger(10)

        ' Counters are zeroed before the callback is installed, so a restart begins from zero.
        TotalCnt = 0

        For i As Integer=0 to ChannelMax-1
            RisingEdgeCnt(i) = 0
            FallingEdgeCnt(i) = 0
        Next

        ' Only a return of 0 continues the setup; any other value just shows a message.
        iRet = pac8048W.Init(iSlot)

        if (iRet = 0) Then


            ' Index 0 arms rising edges and any other index arms falling ones; each loop clears
            ' the opposite register, so each channel senses one edge type.
            if (iTriggerType = 0) Then
				For i As Integer=0 to ChannelMax-1
					' Set Rising sensing
					pac8048W.Set_RisingReg(iSlot,i,1)
					pac8048W.Set_FallingReg(iSlot,i,0)

				Next
			Else
				For i As Integer=0 to ChannelMax-1
					' Set Falling sensing
					pac8048W.Set_FallingReg(iSlot,i,1)
					pac8048W.Set_RisingReg(iSlot,i,0)

				Next
			End If

            ' The delegate is kept in a field before it is handed to InstallISR.
            myCallback = New PAC_CALLBACK_FUNC(AddressOf Interrupt_Fun)

            pac8048W.InstallISR(iSlot, myCallback , intLowPriority  )

            ' InstallISR is judged by the last error code; for example, 255 would show its ErrCode
            ' name and "Error Code: 0xFF".
            dwErr = ErrHandling.pac_GetLastError()

            if(dwErr > 0) Then

                MessageBox.Show(CType(dwErr, ErrCode).ToString() + vbLf + "Error Code: 0x" + dwErr.ToString("X"))

            Else

                btnStop.Enabled = TRUE
                txtInit.Enabled = FALSE
                timer1.Enabled = TRUE

            End If

        else
            MessageBox.Show(" pac8048W.Init failed")
		end if




    End Sub

    ''' <summary>
    ''' For each channel, adds one per set register to that channel's count and to TotalCnt, then
    ''' returns 0.
    ''' </summary>
    Private Function Interrupt_Fun() As Integer

        ' The lock keeps Clear Counter from running between the reads and the increments.
        SyncLock RisingEdgeCnt
            For i As Integer = 0 To ChannelMax - 1

                if (pac8048W.Read_RisingReg(iSlot, i) <> 0) Then  ' Check Rising event
                    RisingEdgeCnt(i) += 1
                    TotalCnt += 1
                End If

                if (pac8048W.Read_FallingReg(iSlot, i) <> 0) Then  ' Check Falling event
                    FallingEdgeCnt(i) += 1
                    TotalCnt += 1
                End If

                ' Runs for every channel, whether or not an event was seen.
                pac8048W.UnFreezeINT(iSlot, i)

            Next
        End SyncLock

        Return (0)

    End Function

	Private Sub timer1_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles timer1.Tick
        Dim iRet As Integer = pac8048W.DI_ALL(iSlot)

        SecondCnt += 1

        ' The _REC boxes get the rising counts and the _FEC boxes the falling counts.
        txtCh0_REC.Text = RisingEdgeCnt(0).ToString()
        txtCh1_REC.Text = RisingEdgeCnt(1).ToString()
        txtCh2_REC.Text = RisingEdgeCnt(2).ToString()
        txtCh3_REC.Text = RisingEdgeCnt(3).ToString()
        txtCh4_REC.Text = RisingEdgeCnt(4).ToString()
        txtCh5_REC.Text = RisingEdgeCnt(5).ToString()
        txtCh6_REC.Text = RisingEdgeCnt(6).ToString()
        txtCh7_REC.Text = RisingEdgeCnt(7).ToString()

        txtCh0_FEC.Text = FallingEdgeCnt(0).ToString()
        txtCh1_FEC.Text = FallingEdgeCnt(1).ToString()
        txtCh2_FEC.Text = FallingEdgeCnt(2).ToString()
        txtCh3_FEC.Text = FallingEdgeCnt(3).ToString()
        txtCh4_FEC.Text = FallingEdgeCnt(4).ToString()
        txtCh5_FEC.Text = FallingEdgeCnt(5).ToString()
        txtCh6_FEC.Text = FallingEdgeCnt(6).ToString()
        txtCh7_FEC.Text = FallingEdgeCnt(7).ToString()

        txtTotalCnt.Text = TotalCnt.ToString()
	End Sub

    Private Sub btnClearCnt_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnClearCnt.Click
		Dim i As integer

		SecondCnt = 0
		' Takes the same lock as the callback, so a clear cannot land between a read and an
		' increment.
		SyncLock RisingEdgeCnt
			For i = 0 To ChannelMax-1
				RisingEdgeCnt(i) = 0
				FallingEdgeCnt(i) = 0
			Next

			TotalCnt = 0
		End SyncLock
    End Sub

	Private Sub btnStop_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnStop.Click

        ' The timer stops before the callback is removed; re-enabling init allows a new slot or
        ' trigger choice.
        timer1.Enabled = FALSE
        pac8048W.UnInstallISR(iSlot)
        btnStop.Enabled = FALSE
		txtInit.Enabled = TRUE
	End Sub

	Private Sub Form1_Closed(ByVal sender As Object, ByVal e As EventArgs) _
	Handles MyBase.Closed
        ' Removes the callback for the last selected slot when the window closes.
        pac8048W.UnInstallISR(iSlot)
    End Sub
End Class
