/*
 * Counts rising or falling edges on the eight input channels of the card in the chosen slot and
 * shows the counts on the form. Init zeroes the counters, programs each channel's edge registers
 * for the chosen trigger type, and installs Interrupt_Fun as the ISR. The ISR adds to the shared
 * counter arrays and TotalCnt, and timer1 copies them into the text boxes once per second. Clear
 * count and the ISR both lock on RisingEdgeCnt. Stop and closing the form both uninstall the ISR.
 */
using System;
using System.Windows.Forms;
using PACNET;
using pac_i8048WNet;


namespace pac_i8048W_Dotnet
{
    public partial class Form1 : Form
    {

        /// <summary>
        /// Sets the size of both counter arrays and bounds every channel loop. The form has eight
        /// text boxes per edge, each written on its own line in the timer.
        /// </summary>
        private const int ChannelMax = 8;

        /// <summary>
        /// Set at Init and reused by the ISR, the timer and uninstall, so changing the slot combo
        /// has no effect until Init runs again.
        /// </summary>
        private int iSlot;
        /// <summary>
        /// Sum of all counted edges on all channels. For example, rising trigger with channel 2
        /// firing three times and channel 5 once reads 4.
        /// </summary>
        private UInt32 TotalCnt;
        private UInt32[] RisingEdgeCnt = new UInt32[ChannelMax];
        private UInt32[] FallingEdgeCnt = new UInt32[ChannelMax];
        private UInt32 SecondCnt;
        // A field, so the collector keeps the delegate that the installed ISR calls.
        private pac8048W.PAC_CALLBACK_FUNC ISR_Fun;
       

        public Form1()
        {
            InitializeComponent();
        }

        private void Form1_Load(object sender, EventArgs e)
        {
            // Index 0 is selected so that Init reads slot 0 and rising edge instead of -1.
            cmbSlot.SelectedIndex = 0;
            cmbTriggerType.SelectedIndex = 0;
        }

        //Initialization
        private void txtInit_Click(object sender, System.EventArgs e)
        {
            uint res;
            int iTriggerType;
            int intLowPriority;


            // The slot number equals the combo index because the items are "0" to "7" in order.
            iSlot = cmbSlot.SelectedIndex;
            // Index 0 selects rising edges; any other index selects falling edges.
            iTriggerType = cmbTriggerType.SelectedIndex;
            intLowPriority = 97;

            Backplane.pac_EnableRetrigger(10);

            // The counters are zeroed before the card is set up, so a new Init after Stop starts
            // from zero.
            TotalCnt = 0;
            for (int i = 0; i < ChannelMax; i++)
            {
                RisingEdgeCnt [i] = 0;
                FallingEdgeCnt[i] = 0;
            }


            // On a nonzero return, register setup and the ISR install are skipped, and the buttons
            // stay as they were.
            if (pac8048W.Init(iSlot) == 0)
            {
                if (iTriggerType == 0)
                {
                    for (int RisingIndex = 0; RisingIndex < ChannelMax; RisingIndex++)
                    {
                        // Each channel enables one edge register and clears the other, so only the
                        // chosen edge is counted.
                        pac8048W.Set_RisingReg(iSlot, RisingIndex, 1);
                        pac8048W.Set_FallingReg(iSlot, RisingIndex, 0);
                    }
                }
                else
                {
                    for (int FallingIndex = 0; FallingIndex < ChannelMax; FallingIndex++)
                    {
                        pac8048W.Set_FallingReg(iSlot, FallingIndex, 1);
                        pac8048W.Set_RisingReg(iSlot, FallingIndex, 0);
                    }
                }


                ISR_Fun = new pac8048W.PAC_CALLBACK_FUNC(Interrupt_Fun);

                pac8048W.InstallISR(iSlot, ISR_Fun, intLowPriority);

                // Errors are read through pac_GetLastError. On an error, the timer stays off and
                // Init stays enabled, so Init can be tried again.
                if ((res = ErrHandling.pac_GetLastError()) > 0)
                {
                    MessageBox.Show(((ErrCode)res).ToString() + "\nError Code: 0x" + res.ToString("X"));
                    return;
                }

                // Stop is enabled only after a successful install, and Init is disabled so the ISR
                // is not installed twice.
                btnStop.Enabled = true;
                txtInit.Enabled = false;
                timer1.Enabled = true;

            }
            else
            {
                MessageBox.Show("pac8048W.Init failed");
            }
        }

        //ISR function
        private int Interrupt_Fun()
        {

            // The lock keeps Clear Counter from running between the reads and the increments.
            lock (RisingEdgeCnt)
            {
                // Both registers of every channel are tested, so one interrupt can count edges on
                // several channels.
                for (int i = 0; i < ChannelMax; i++)
                {
                    if (pac8048W.Read_RisingReg(iSlot, i) != 0)
                    {
                        RisingEdgeCnt[i]++;
                        TotalCnt++;
                    }

                    if (pac8048W.Read_FallingReg(iSlot, i) != 0)
                    {
                        FallingEdgeCnt[i]++;
                        TotalCnt++;
                    }

                    // Called for every channel, whether or not an edge was seen on it.
                    pac8048W.UnFreezeINT(iSlot, i);

                }
            }

            return 0;


        }

        //Get digital input counter data
        private void timer1_Tick(object sender, EventArgs e)
        {
            pac8048W.DI_ALL(iSlot);

            SecondCnt++;
            // Each tick rewrites all sixteen boxes and the total from the arrays that the ISR
            // fills.
            txtCh0_REC.Text = RisingEdgeCnt[0].ToString();
            txtCh1_REC.Text = RisingEdgeCnt[1].ToString();
            txtCh2_REC.Text = RisingEdgeCnt[2].ToString();
            txtCh3_REC.Text = RisingEdgeCnt[3].ToString();
            txtCh4_REC.Text = RisingEdgeCnt[4].ToString();
            txtCh5_REC.Text = RisingEdgeCnt[5].ToString();
            txtCh6_REC.Text = RisingEdgeCnt[6].ToString();
            txtCh7_REC.Text = RisingEdgeCnt[7].ToString();

            txtCh0_FEC.Text = FallingEdgeCnt[0].ToString();
            txtCh1_FEC.Text = FallingEdgeCnt[1].ToString();
            txtCh2_FEC.Text = FallingEdgeCnt[2].ToString();
            txtCh3_FEC.Text = FallingEdgeCnt[3].ToString();
            txtCh4_FEC.Text = FallingEdgeCnt[4].ToString();
            txtCh5_FEC.Text = FallingEdgeCnt[5].ToString();
            txtCh6_FEC.Text = FallingEdgeCnt[6].ToString();
            txtCh7_FEC.Text = FallingEdgeCnt[7].ToString();

            txtTotalCnt.Text = TotalCnt.ToString();
        }

        //Clear counter
        private void btnClearCnt_Click(object sender, System.EventArgs e)
        {
            SecondCnt = 0;
            // Uses the same lock object as the ISR, so a clear cannot fall between a channel
            // increment and the matching TotalCnt increment.
            lock (RisingEdgeCnt)
            {
                for (int i = 0; i < ChannelMax; i++)
                {
                    RisingEdgeCnt[i] = 0;
                    FallingEdgeCnt[i] = 0;
                }
                TotalCnt = 0;
            }
        }

        //Stop
        private void btnStop_Click(object sender, EventArgs e)
        {
            // The timer is disabled before the ISR is removed, and Init is re-enabled so a new
            // slot or trigger type can be set up.
            timer1.Enabled = false;
            pac8048W.UnInstallISR(iSlot);
            btnStop.Enabled = false;
            txtInit.Enabled = true;
        }

        //Close form
        private void Form1_Closed(object sender, EventArgs e)
        {
            // Uses the slot from the last Init.
            pac8048W.UnInstallISR(iSlot);
        }

    }
}
