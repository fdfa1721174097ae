/*
 * Runs a Windows Forms screen for a three-channel counter module on one slot, using the pac8093W
 * library. Init Module opens the chosen slot, shows library and firmware versions, and copies each
 * channel's XOR bit into its checkbox. It then polls all channels on the UI thread until the form
 * closes. The buttons and checkboxes are handled between polls, and each one sends a single
 * setting to the slot stored in slotIndex.
 */
using System;
using System.Drawing;
using System.Windows.Forms;
using System.ComponentModel;
using pac8093WNet;
using System.Threading;

namespace pac_i8093W_Dotnet
{
	/// <summary>
	/// Summary description for Form1.
	/// </summary>
	public class Form1 : System.Windows.Forms.Form
	{
        /// <summary>
        /// Slot passed to every library call. It changes only when Init succeeds, so controls used
        /// before that address slot 0.
        /// </summary>
        private int slotIndex = 0;
        private bool activated = false;
        /// <summary>
        /// Loop condition for RunMonitor: set just before the loop starts and cleared on Closing.
        /// </summary>
        private bool runFlag = false;

        private string[] typeStr = new String[3];
        private string[] slotStr = new String[8];
		/// <summary>
		/// Required designer variable.
		/// </summary>
		private System.ComponentModel.IContainer components;

        private System.Windows.Forms.Label label1;
        private System.Windows.Forms.Label label3;
        private System.Windows.Forms.Label label10;
        private System.Windows.Forms.TextBox txtCH00;
        private System.Windows.Forms.TextBox txtCH01;
        private System.Windows.Forms.Label label11;
        private System.Windows.Forms.TextBox txtCH02;
        private System.Windows.Forms.Label label12;
        private System.Windows.Forms.Button btnClrLatched;
        private System.Windows.Forms.Button btnExit;
        private System.Windows.Forms.ComboBox cboSlotIndex;
        private System.Windows.Forms.ComboBox cboMode;
        private System.Windows.Forms.Label label4;
        private System.Windows.Forms.TextBox txtLibVer;
        private System.Windows.Forms.TextBox txtLibDate;
        private System.Windows.Forms.Label label6;
        private System.Windows.Forms.TextBox txtFirmware;
        private System.Windows.Forms.Label label2;
        private System.Windows.Forms.Button btnInit;
        private System.Windows.Forms.Button btnReset;
        private System.Windows.Forms.Label label5;
        private System.Windows.Forms.Button btnSetMode;
        private System.Windows.Forms.Label label8;
        private System.Windows.Forms.TextBox txtL2;
        private System.Windows.Forms.TextBox txtL1;
        private System.Windows.Forms.TextBox txtL0;
        private System.Windows.Forms.Label label9;
        private System.Windows.Forms.TextBox txtZ2;
        private System.Windows.Forms.TextBox txtZ1;
        private System.Windows.Forms.TextBox txtZ0;
        private System.Windows.Forms.CheckBox ckXOR0;
        private System.Windows.Forms.CheckBox ckXOR1;
        private System.Windows.Forms.CheckBox ckXOR2;
        private System.Windows.Forms.Label label13;
        private System.Windows.Forms.TextBox txtPreset0;
        private System.Windows.Forms.TextBox txtPreset1;
        private System.Windows.Forms.TextBox txtPreset2;
        private System.Windows.Forms.TextBox txtFreq0;
        private System.Windows.Forms.TextBox txtFreq1;
        private System.Windows.Forms.TextBox txtFreq2;
        private System.Windows.Forms.Button cmdPreset0;
        private System.Windows.Forms.Button cmdPreset1;
        private System.Windows.Forms.Button cmdPreset2;
        private System.Windows.Forms.Label label14;
        private System.Windows.Forms.Label label15;
        private System.Windows.Forms.Label label16;
        private System.Windows.Forms.Label label17;
        private System.Windows.Forms.TextBox txtEn2;
        private System.Windows.Forms.TextBox txtEn1;
        private System.Windows.Forms.TextBox txtEn0;
        private System.Windows.Forms.CheckBox ckLatch2;
        private System.Windows.Forms.CheckBox ckLatch1;
        private System.Windows.Forms.CheckBox ckLatch0;
        private System.Windows.Forms.Label label7;

		public Form1()
		{
			//
			// Required for Windows Form Designer support
			//
			InitializeComponent();
		}

		/// <summary>
		/// Selecting the first item makes sure SelectedIndex is never -1 when Init or Set Channel
		/// Mode casts it to a slot or mode number.
		/// </summary>
		private void Form1_Load(object sender, System.EventArgs e)
		{
            cboMode.SelectedIndex = 0;
            cboSlotIndex.SelectedIndex = 0;
		}

        private void btnExit_Click(object sender, System.EventArgs e)
        {
            System.Windows.Forms.Application.Exit();
        }

        private void btnInit_Click(object sender, System.EventArgs e)
        {
            Int16 wRetVal = -1;
            Int16 slot = -1;  

            // Items run "Slot 0" to "Slot 7" in order, so the index is the slot number itself.
            slot = (Int16) cboSlotIndex.SelectedIndex;

            // Any nonzero return counts as failure, and slotIndex keeps its previous value.
            wRetVal = pac8093W.Init(slot);

            if (wRetVal == 0)
            {
                slotIndex = slot;
                // X4 gives four uppercase hex digits, zero padded, so a value of 258 shows as
                // "0102".
                txtLibVer.Text = System.String.Format("{0:X4}", pac8093W.LibVersion());
                txtLibDate.Text = pac8093W.LibDate();
                txtFirmware.Text = System.String.Format("{0:X4}", pac8093W.FirmwareVersion(slotIndex));
                // Setting Checked to a new state raises CheckStateChanged, which runs SetXOR and
                // writes that value back to the module.
                GetChannelXOR();
                runFlag = true;
                // RunMonitor returns only after runFlag goes false, so this handler stays on the
                // stack for the whole time the monitor runs.
                RunMonitor();
            }
            else
            {
                System.Windows.Forms.MessageBox.Show("No 8093W found at slot " + slot.ToString());
            }
        }

        private void btnSetMode_Click(object sender, System.EventArgs e)
        {
            // The number sent is the item's position in cboMode: Stop is 0, CW/CCW 1, Dir/Pulse 2,
            // A/B Phase 3.
            int mode = cboMode.SelectedIndex;

            for (int i = 0; i < 3; i++)
            {
                pac8093W.SetChannelMode(slotIndex, i, mode);
                // Each channel's encoder is reset straight after its mode is set, before the next
                // channel is handled.
                pac8093W.ResetEncoder(slotIndex, i);
            }
           
        }

        private void btnReset_Click_1(object sender, System.EventArgs e)
        {
            for (int i = 0; i < 3; i++)
            {
                pac8093W.ResetEncoder(slotIndex, i);
            }
        }

        private void btnClrLatched_Click(object sender, System.EventArgs e)
        {
            for (Int16 i = 0; i < 3; i++)
            {
                pac8093W.ClearLatchedIndex(slotIndex, i);
            }
        }

        /// <summary>
        /// Reads the XOR setting of channels 0 to 2 and shows it in the matching checkbox; any
        /// nonzero value counts as checked.
        /// </summary>
        private void GetChannelXOR()
        {
            int i;
            CheckBox[] xorBox = new CheckBox[3];
            xorBox[0] = ckXOR0;
            xorBox[1] = ckXOR1;
            xorBox[2] = ckXOR2;
            int xorValue = 0;
            for (i = 0; i < 3; i++)
            {
                pac8093W.ReadXor(slotIndex, i, ref xorValue);
                if (xorValue == 0)
                {
                    xorBox[i].Checked = false;
                }
                else
                {
                    xorBox[i].Checked = true;
                }
            }
            
        }

        /// <summary>
        /// Shared Click handler for the three Set buttons. Each button's Tag ("0", "1" or "2")
        /// picks the channel and its preset text box.
        /// </summary>
        private void SetPresetValue(object sender, System.EventArgs e)
        {
            TextBox[] txtPreset = new TextBox[3];
            txtPreset[0] = txtPreset0;
            txtPreset[1] = txtPreset1;
            txtPreset[2] = txtPreset2;
            Int16 indx = Int16.Parse(((Button)sender).Tag.ToString());
            // The text is hex, as the label says: "12" sets the preset to 18 and "FFFFFFEC" to -20.
            // Other text, or none, is refused with a message and nothing is sent.
            int preset;
            // HexNumber allows spaces around the digits, but a "0x" prefix or a value above
            // FFFFFFFF makes the parse fail.
            if (Int32.TryParse(txtPreset[indx].Text, System.Globalization.NumberStyles.HexNumber, null, out preset))
                pac8093W.SetPreset(slotIndex, indx, preset);
            else
                System.Windows.Forms.MessageBox.Show("Preset Value (Hex) must be 1 to 8 hex digits");
        }

        /// <summary>
        /// Shared handler for the three latch checkboxes, with the channel taken from the Tag. It
        /// sends 1 when checked and 0 otherwise, on every state change, including changes made from
        /// code.
        /// </summary>
        private void SetLatchIndex(object sender, System.EventArgs e)
        {
            CheckBox[] ckLatchEn = new CheckBox[3];
            ckLatchEn[0] = ckLatch0;
            ckLatchEn[1] = ckLatch1;
            ckLatchEn[2] = ckLatch2;
            Int16 indx = Int16.Parse(((CheckBox)sender).Tag.ToString());
            if (ckLatchEn[indx].Checked)
            {
                pac8093W.SetIndexLatchStatus(slotIndex, indx, 1 );
            }
            else
            {
                pac8093W.SetIndexLatchStatus(slotIndex, indx, 0 );
            }
        }
        /// <summary>
        /// Clearing runFlag lets RunMonitor leave its loop the next time it checks the flag.
        /// </summary>
        private void Form1_Closing(object sender, System.ComponentModel.CancelEventArgs e)
        {
            activated = false;
            runFlag = false;
        }

        /// <summary>
        /// Each pass reads the encoder count, index, latch status and frequency of channels 0 to 2
        /// into the text boxes on that row. It then yields to the message queue and sleeps, so the
        /// display refreshes roughly every 100 ms plus the time the twelve reads take.
        /// </summary>
        private void RunMonitor()
        {
            int latchValue = 0;
            int enableStatus = 0;
            int indexValue =0;
            TextBox[] txtCH = new TextBox[3];
            txtCH[0] = txtCH00;
            txtCH[1] = txtCH01;
            txtCH[2] = txtCH02;
            TextBox[] txtEnableStatus = new TextBox[3];
            txtEnableStatus[0] = txtEn0;
            txtEnableStatus[1] = txtEn1;
            txtEnableStatus[2] = txtEn2;
            TextBox[] txtLatchStatus = new TextBox[3];
            txtLatchStatus[0] = txtL0;
            txtLatchStatus[1] = txtL1;
            txtLatchStatus[2] = txtL2;
            TextBox[] txtZ = new TextBox[3];
            txtZ[0] = txtZ0;
            txtZ[1] = txtZ1;
            txtZ[2] = txtZ2;
            TextBox[] txtFreq = new TextBox[3];
            txtFreq[0] = txtFreq0;
            txtFreq[1] = txtFreq1;
            txtFreq[2] = txtFreq2;
            int encoderValue = 0;
            float freq = 0;
            int i;
            while (runFlag)
            {

                for (i = 0; i < 3; i++)
                {
                    // The ref locals are shared across channels, so each value shown is whatever
                    // the latest call left in them.
                    pac8093W.ReadEncoder(slotIndex, i, ref encoderValue);
                    txtCH[i].Text = encoderValue.ToString();
                    pac8093W.ReadIndex(slotIndex, i, ref indexValue);
                    txtZ[i].Text = indexValue.ToString();
                    // One call fills two outputs: the latched value goes to the Latched_Z column
                    // and the enable flag goes to Latch Enable Status.
                    pac8093W.GetIndexLatchStatus(slotIndex, i, ref latchValue, ref enableStatus);
                    txtEnableStatus[i].Text = enableStatus.ToString();
                    txtLatchStatus[i].Text = latchValue.ToString();
                    pac8093W.ReadFreq(slotIndex, i, ref freq);
                    txtFreq[i].Text = freq.ToString();

                }
                // While polling, this is the only point where clicks, checkbox changes and the
                // Closing event get handled. Without it, the form would freeze and the loop could
                // never end.
                System.Windows.Forms.Application.DoEvents();
                Thread.Sleep(100);
            }
        }
        private void Form1_Activated(object sender, System.EventArgs e)
        {
            activated = true;
        }

        /// <summary>
        /// Writes the clicked box's state (1 or 0) to its channel, then reads all three back. If
        /// the module keeps a different value, the box flips to match, which raises this handler
        /// once more.
        /// </summary>
        private void SetXOR(object sender, System.EventArgs e)
        {
            CheckBox[] xorBox = new CheckBox[3];
            xorBox[0] = ckXOR0;
            xorBox[1] = ckXOR1;
            xorBox[2] = ckXOR2;
            Int16 indx = Int16.Parse(((CheckBox)sender).Tag.ToString());
            if (xorBox[indx].Checked)
            {
                pac8093W.SetXor(slotIndex, indx, 1);
            }
            else
            {
                pac8093W.SetXor(slotIndex, indx, 0);
            }
            GetChannelXOR();
        }
		#region Windows Form Designer generated code
		/// <summary>
		/// Clean up any resources being used.
		/// </summary>
		protected override void Dispose( bool disposing )
		{
			if( disposing )
			{
				if (components != null) 
				{
					components.Dispose();
				}
			}
			base.Dispose( disposing );
		}

		/// <summary>
		/// Required method for Designer support - do not modify
		/// the contents of this method with the code editor.
		/// </summary>
		private void InitializeComponent()
		{
            this.label1 = new System.Windows.Forms.Label();
            this.label3 = new System.Windows.Forms.Label();
            this.label10 = new System.Windows.Forms.Label();
            this.txtCH00 = new System.Windows.Forms.TextBox();
            this.txtCH01 = new System.Windows.Forms.TextBox();
            this.label11 = new System.Windows.Forms.Label();
            this.txtCH02 = new System.Windows.Forms.TextBox();
            this.label12 = new System.Windows.Forms.Label();
            this.btnClrLatched = new System.Windows.Forms.Button();
            this.btnExit = new System.Windows.Forms.Button();
            this.cboSlotIndex = new System.Windows.Forms.ComboBox();
            this.cboMode = new System.Windows.Forms.ComboBox();
            this.label4 = new System.Windows.Forms.Label();
            this.txtLibVer = new System.Windows.Forms.TextBox();
            this.txtLibDate = new System.Windows.Forms.TextBox();
            this.label6 = new System.Windows.Forms.Label();
            this.txtFirmware = new System.Windows.Forms.TextBox();
            this.label2 = new System.Windows.Forms.Label();
            this.btnInit = new System.Windows.Forms.Button();
            this.btnReset = new System.Windows.Forms.Button();
            this.label5 = new System.Windows.Forms.Label();
            this.btnSetMode = new System.Windows.Forms.Button();
            this.label8 = new System.Windows.Forms.Label();
            this.txtL2 = new System.Windows.Forms.TextBox();
            this.txtL1 = new System.Windows.Forms.TextBox();
            this.txtL0 = new System.Windows.Forms.TextBox();
            this.label9 = new System.Windows.Forms.Label();
            this.txtZ2 = new System.Windows.Forms.TextBox();
            this.txtZ1 = new System.Windows.Forms.TextBox();
            this.txtZ0 = new System.Windows.Forms.TextBox();
            this.ckXOR0 = new System.Windows.Forms.CheckBox();
            this.ckXOR1 = new System.Windows.Forms.CheckBox();
            this.ckXOR2 = new System.Windows.Forms.CheckBox();
            this.label13 = new System.Windows.Forms.Label();
            this.txtPreset0 = new System.Windows.Forms.TextBox();
            this.txtPreset1 = new System.Windows.Forms.TextBox();
            this.txtPreset2 = new System.Windows.Forms.TextBox();
            this.txtFreq0 = new System.Windows.Forms.TextBox();
            this.txtFreq1 = new System.Windows.Forms.TextBox();
            this.txtFreq2 = new System.Windows.Forms.TextBox();
            this.cmdPreset0 = new System.Windows.Forms.Button();
            this.cmdPreset1 = new System.Windows.Forms.Button();
            this.cmdPreset2 = new System.Windows.Forms.Button();
            this.label14 = new System.Windows.Forms.Label();
            this.label15 = new System.Windows.Forms.Label();
            this.label16 = new System.Windows.Forms.Label();
            this.label17 = new System.Windows.Forms.Label();
            this.txtEn2 = new System.Windows.Forms.TextBox();
            this.txtEn1 = new System.Windows.Forms.TextBox();
            this.txtEn0 = new System.Windows.Forms.TextBox();
            this.ckLatch2 = new System.Windows.Forms.CheckBox();
            this.ckLatch1 = new System.Windows.Forms.CheckBox();
            this.ckLatch0 = new System.Windows.Forms.CheckBox();
            this.label7 = new System.Windows.Forms.Label();
            this.SuspendLayout();
            // 
            // label1
            // 
            this.label1.Location = new System.Drawing.Point(2, 6);
            this.label1.Name = "label1";
            this.label1.Size = new System.Drawing.Size(150, 20);
            this.label1.Text = "Select 8093W slot Index";
            // 
            // label3
            // 
            this.label3.Location = new System.Drawing.Point(2, 32);
            this.label3.Name = "label3";
            this.label3.Size = new System.Drawing.Size(150, 20);
            this.label3.Text = "8093W Channel Mode";
            // 
            // label10
            // 
            this.label10.Location = new System.Drawing.Point(10, 123);
            this.label10.Name = "label10";
            this.label10.Size = new System.Drawing.Size(42, 28);
            this.label10.Text = "CH:00";
            // 
            // txtCH00
            // 
            this.txtCH00.Location = new System.Drawing.Point(58, 231);
            this.txtCH00.Name = "txtCH00";
            this.txtCH00.Size = new System.Drawing.Size(133, 23);
            this.txtCH00.TabIndex = 19;
            // 
            // txtCH01
            // 
            this.txtCH01.Location = new System.Drawing.Point(58, 260);
            this.txtCH01.Name = "txtCH01";
            this.txtCH01.Size = new System.Drawing.Size(133, 23);
            this.txtCH01.TabIndex = 21;
            // 
            // label11
            // 
            this.label11.Location = new System.Drawing.Point(10, 152);
            this.label11.Name = "label11";
            this.label11.Size = new System.Drawing.Size(42, 28);
            this.label11.Text = "CH:01";
            // 
            // txtCH02
            // 
            this.txtCH02.Location = new System.Drawing.Point(58, 289);
            this.txtCH02.Name = "txtCH02";
            this.txtCH02.Size = new System.Drawing.Size(133, 23);
            this.txtCH02.TabIndex = 24;
            // 
            // label12
            // 
            this.label12.Location = new System.Drawing.Point(10, 181);
            this.label12.Name = "label12";
            this.label12.Size = new System.Drawing.Size(42, 28);
            this.label12.Text = "CH:02";
            // 
            // btnClrLatched
            // 
            this.btnClrLatched.Location = new System.Drawing.Point(468, 252);
            this.btnClrLatched.Name = "btnClrLatched";
            this.btnClrLatched.Size = new System.Drawing.Size(129, 28);
            this.btnClrLatched.TabIndex = 65;
            this.btnClrLatched.Text = "Clear Latched Index";
            this.btnClrLatched.Click += new System.EventHandler(this.btnClrLatched_Click);
            // 
            // btnExit
            // 
            this.btnExit.Location = new System.Drawing.Point(468, 286);
            this.btnExit.Name = "btnExit";
            this.btnExit.Size = new System.Drawing.Size(129, 24);
            this.btnExit.TabIndex = 66;
            this.btnExit.Text = "Exit";
            this.btnExit.Click += new System.EventHandler(this.btnExit_Click);
            // 
            // cboSlotIndex
            // 
            this.cboSlotIndex.Items.Add("Slot 0");
            this.cboSlotIndex.Items.Add("Slot 1");
            this.cboSlotIndex.Items.Add("Slot 2");
            this.cboSlotIndex.Items.Add("Slot 3");
            this.cboSlotIndex.Items.Add("Slot 4");
            this.cboSlotIndex.Items.Add("Slot 5");
            this.cboSlotIndex.Items.Add("Slot 6");
            this.cboSlotIndex.Items.Add("Slot 7");
            this.cboSlotIndex.Location = new System.Drawing.Point(158, 6);
            this.cboSlotIndex.Name = "cboSlotIndex";
            this.cboSlotIndex.Size = new System.Drawing.Size(150, 23);
            this.cboSlotIndex.TabIndex = 67;
            // 
            // cboMode
            // 
            this.cboMode.Items.Add("Stop");
            this.cboMode.Items.Add("CW/CCW");
            this.cboMode.Items.Add("Dir/Pulse");
            this.cboMode.Items.Add("A/B Phase");
            this.cboMode.Location = new System.Drawing.Point(158, 35);
            this.cboMode.Name = "cboMode";
            this.cboMode.Size = new System.Drawing.Size(150, 23);
            this.cboMode.TabIndex = 68;
            // 
            // label4
            // 
            this.label4.Location = new System.Drawing.Point(3, 66);
            this.label4.Name = "label4";
            this.label4.Size = new System.Drawing.Size(95, 24);
            this.label4.Text = "Library Version";
            // 
            // txtLibVer
            // 
            this.txtLibVer.Location = new System.Drawing.Point(104, 66);
            this.txtLibVer.Name = "txtLibVer";
            this.txtLibVer.ReadOnly = true;
            this.txtLibVer.Size = new System.Drawing.Size(75, 23);
            this.txtLibVer.TabIndex = 90;
            // 
            // txtLibDate
            // 
            this.txtLibDate.Location = new System.Drawing.Point(265, 65);
            this.txtLibDate.Name = "txtLibDate";
            this.txtLibDate.ReadOnly = true;
            this.txtLibDate.Size = new System.Drawing.Size(65, 23);
            this.txtLibDate.TabIndex = 92;
            // 
            // label6
            // 
            this.label6.Location = new System.Drawing.Point(185, 66);
            this.label6.Name = "label6";
            this.label6.Size = new System.Drawing.Size(88, 24);
            this.label6.Text = "Library Date";
            // 
            // txtFirmware
            // 
            this.txtFirmware.Location = new System.Drawing.Point(449, 65);
            this.txtFirmware.Name = "txtFirmware";
            this.txtFirmware.ReadOnly = true;
            this.txtFirmware.Size = new System.Drawing.Size(56, 23);
            this.txtFirmware.TabIndex = 95;
            // 
            // label2
            // 
            this.label2.Location = new System.Drawing.Point(336, 66);
            this.label2.Name = "label2";
            this.label2.Size = new System.Drawing.Size(117, 24);
            this.label2.Text = "Firmware Version";
            // 
            // btnInit
            // 
            this.btnInit.Location = new System.Drawing.Point(322, 7);
            this.btnInit.Name = "btnInit";
            this.btnInit.Size = new System.Drawing.Size(132, 22);
            this.btnInit.TabIndex = 109;
            this.btnInit.Text = " Init Module";
            this.btnInit.Click += new System.EventHandler(this.btnInit_Click);
            // 
            // btnReset
            // 
            this.btnReset.Location = new System.Drawing.Point(468, 218);
            this.btnReset.Name = "btnReset";
            this.btnReset.Size = new System.Drawing.Size(129, 28);
            this.btnReset.TabIndex = 110;
            this.btnReset.Text = "Reset Encoder";
            this.btnReset.Click += new System.EventHandler(this.btnReset_Click_1);
            // 
            // label5
            // 
            this.label5.Location = new System.Drawing.Point(79, 207);
            this.label5.Name = "label5";
            this.label5.Size = new System.Drawing.Size(100, 24);
            this.label5.Text = "Encoder Value";
            // 
            // btnSetMode
            // 
            this.btnSetMode.Location = new System.Drawing.Point(325, 35);
            this.btnSetMode.Name = "btnSetMode";
            this.btnSetMode.Size = new System.Drawing.Size(129, 23);
            this.btnSetMode.TabIndex = 123;
            this.btnSetMode.Text = "Set Channel Mode";
            this.btnSetMode.Click += new System.EventHandler(this.btnSetMode_Click);
            // 
            // label8
            // 
            this.label8.Location = new System.Drawing.Point(353, 206);
            this.label8.Name = "label8";
            this.label8.Size = new System.Drawing.Size(69, 18);
            this.label8.Text = "Latched_Z";
            // 
            // txtL2
            // 
            this.txtL2.Location = new System.Drawing.Point(369, 287);
            this.txtL2.Name = "txtL2";
            this.txtL2.Size = new System.Drawing.Size(26, 23);
            this.txtL2.TabIndex = 142;
            // 
            // txtL1
            // 
            this.txtL1.Location = new System.Drawing.Point(369, 258);
            this.txtL1.Name = "txtL1";
            this.txtL1.Size = new System.Drawing.Size(26, 23);
            this.txtL1.TabIndex = 141;
            // 
            // txtL0
            // 
            this.txtL0.Location = new System.Drawing.Point(369, 229);
            this.txtL0.Name = "txtL0";
            this.txtL0.Size = new System.Drawing.Size(26, 23);
            this.txtL0.TabIndex = 140;
            // 
            // label9
            // 
            this.label9.Location = new System.Drawing.Point(294, 203);
            this.label9.Name = "label9";
            this.label9.Size = new System.Drawing.Size(59, 24);
            this.label9.Text = "Z_Index";
            // 
            // txtZ2
            // 
            this.txtZ2.Location = new System.Drawing.Point(313, 287);
            this.txtZ2.Name = "txtZ2";
            this.txtZ2.Size = new System.Drawing.Size(27, 23);
            this.txtZ2.TabIndex = 147;
            // 
            // txtZ1
            // 
            this.txtZ1.Location = new System.Drawing.Point(313, 258);
            this.txtZ1.Name = "txtZ1";
            this.txtZ1.Size = new System.Drawing.Size(27, 23);
            this.txtZ1.TabIndex = 146;
            // 
            // txtZ0
            // 
            this.txtZ0.Location = new System.Drawing.Point(313, 229);
            this.txtZ0.Name = "txtZ0";
            this.txtZ0.Size = new System.Drawing.Size(27, 23);
            this.txtZ0.TabIndex = 145;
            // 
            // ckXOR0
            // 
            this.ckXOR0.Location = new System.Drawing.Point(208, 120);
            this.ckXOR0.Name = "ckXOR0";
            this.ckXOR0.Size = new System.Drawing.Size(83, 24);
            this.ckXOR0.TabIndex = 149;
            this.ckXOR0.Tag = "0";
            this.ckXOR0.Text = "XOR Bit";
            this.ckXOR0.CheckStateChanged += new System.EventHandler(this.SetXOR);
            // 
            // ckXOR1
            // 
            this.ckXOR1.Location = new System.Drawing.Point(208, 148);
            this.ckXOR1.Name = "ckXOR1";
            this.ckXOR1.Size = new System.Drawing.Size(83, 24);
            this.ckXOR1.TabIndex = 150;
            this.ckXOR1.Tag = "1";
            this.ckXOR1.Text = "XOR Bit";
            this.ckXOR1.CheckStateChanged += new System.EventHandler(this.SetXOR);
            // 
            // ckXOR2
            // 
            this.ckXOR2.Location = new System.Drawing.Point(208, 177);
            this.ckXOR2.Name = "ckXOR2";
            this.ckXOR2.Size = new System.Drawing.Size(83, 24);
            this.ckXOR2.TabIndex = 151;
            this.ckXOR2.Tag = "2";
            this.ckXOR2.Text = "XOR Bit";
            this.ckXOR2.CheckStateChanged += new System.EventHandler(this.SetXOR);
            // 
            // label13
            // 
            this.label13.Location = new System.Drawing.Point(54, 95);
            this.label13.Name = "label13";
            this.label13.Size = new System.Drawing.Size(120, 18);
            this.label13.Text = "Preset Value (Hex)";
            // 
            // txtPreset0
            // 
            this.txtPreset0.Location = new System.Drawing.Point(54, 122);
            this.txtPreset0.Name = "txtPreset0";
            this.txtPreset0.Size = new System.Drawing.Size(108, 23);
            this.txtPreset0.TabIndex = 165;
            this.txtPreset0.Text = "0";
            // 
            // txtPreset1
            // 
            this.txtPreset1.Location = new System.Drawing.Point(54, 149);
            this.txtPreset1.Name = "txtPreset1";
            this.txtPreset1.Size = new System.Drawing.Size(108, 23);
            this.txtPreset1.TabIndex = 166;
            this.txtPreset1.Text = "0";
            // 
            // txtPreset2
            // 
            this.txtPreset2.Location = new System.Drawing.Point(54, 178);
            this.txtPreset2.Name = "txtPreset2";
            this.txtPreset2.Size = new System.Drawing.Size(108, 23);
            this.txtPreset2.TabIndex = 167;
            this.txtPreset2.Text = "0";
            // 
            // txtFreq0
            // 
            this.txtFreq0.Location = new System.Drawing.Point(204, 231);
            this.txtFreq0.Name = "txtFreq0";
            this.txtFreq0.Size = new System.Drawing.Size(93, 23);
            this.txtFreq0.TabIndex = 168;
            // 
            // txtFreq1
            // 
            this.txtFreq1.Location = new System.Drawing.Point(204, 259);
            this.txtFreq1.Name = "txtFreq1";
            this.txtFreq1.Size = new System.Drawing.Size(93, 23);
            this.txtFreq1.TabIndex = 169;
            // 
            // txtFreq2
            // 
            this.txtFreq2.Location = new System.Drawing.Point(204, 288);
            this.txtFreq2.Name = "txtFreq2";
            this.txtFreq2.Size = new System.Drawing.Size(93, 23);
            this.txtFreq2.TabIndex = 170;
            // 
            // cmdPreset0
            // 
            this.cmdPreset0.Location = new System.Drawing.Point(168, 122);
            this.cmdPreset0.Name = "cmdPreset0";
            this.cmdPreset0.Size = new System.Drawing.Size(34, 24);
            this.cmdPreset0.TabIndex = 171;
            this.cmdPreset0.Tag = "0";
            this.cmdPreset0.Text = "Set";
            this.cmdPreset0.Click += new System.EventHandler(this.SetPresetValue);
            // 
            // cmdPreset1
            // 
            this.cmdPreset1.Location = new System.Drawing.Point(168, 152);
            this.cmdPreset1.Name = "cmdPreset1";
            this.cmdPreset1.Size = new System.Drawing.Size(34, 23);
            this.cmdPreset1.TabIndex = 172;
            this.cmdPreset1.Tag = "1";
            this.cmdPreset1.Text = "Set";
            this.cmdPreset1.Click += new System.EventHandler(this.SetPresetValue);
            // 
            // cmdPreset2
            // 
            this.cmdPreset2.Location = new System.Drawing.Point(168, 181);
            this.cmdPreset2.Name = "cmdPreset2";
            this.cmdPreset2.Size = new System.Drawing.Size(34, 21);
            this.cmdPreset2.TabIndex = 173;
            this.cmdPreset2.Tag = "2";
            this.cmdPreset2.Text = "Set";
            this.cmdPreset2.Click += new System.EventHandler(this.SetPresetValue);
            // 
            // label14
            // 
            this.label14.Location = new System.Drawing.Point(204, 207);
            this.label14.Name = "label14";
            this.label14.Size = new System.Drawing.Size(77, 24);
            this.label14.Text = "Frequency";
            // 
            // label15
            // 
            this.label15.Location = new System.Drawing.Point(10, 289);
            this.label15.Name = "label15";
            this.label15.Size = new System.Drawing.Size(42, 28);
            this.label15.Text = "CH:02";
            // 
            // label16
            // 
            this.label16.Location = new System.Drawing.Point(10, 260);
            this.label16.Name = "label16";
            this.label16.Size = new System.Drawing.Size(42, 28);
            this.label16.Text = "CH:01";
            // 
            // label17
            // 
            this.label17.Location = new System.Drawing.Point(10, 231);
            this.label17.Name = "label17";
            this.label17.Size = new System.Drawing.Size(42, 28);
            this.label17.Text = "CH:00";
            // 
            // txtEn2
            // 
            this.txtEn2.Location = new System.Drawing.Point(479, 178);
            this.txtEn2.Name = "txtEn2";
            this.txtEn2.Size = new System.Drawing.Size(26, 23);
            this.txtEn2.TabIndex = 189;
            // 
            // txtEn1
            // 
            this.txtEn1.Location = new System.Drawing.Point(479, 149);
            this.txtEn1.Name = "txtEn1";
            this.txtEn1.Size = new System.Drawing.Size(26, 23);
            this.txtEn1.TabIndex = 188;
            // 
            // txtEn0
            // 
            this.txtEn0.Location = new System.Drawing.Point(479, 120);
            this.txtEn0.Name = "txtEn0";
            this.txtEn0.Size = new System.Drawing.Size(26, 23);
            this.txtEn0.TabIndex = 187;
            // 
            // ckLatch2
            // 
            this.ckLatch2.Location = new System.Drawing.Point(297, 176);
            this.ckLatch2.Name = "ckLatch2";
            this.ckLatch2.Size = new System.Drawing.Size(146, 24);
            this.ckLatch2.TabIndex = 192;
            this.ckLatch2.Tag = "2";
            this.ckLatch2.Text = "Enable Latch Index";
            this.ckLatch2.CheckStateChanged += new System.EventHandler(this.SetLatchIndex);
            // 
            // ckLatch1
            // 
            this.ckLatch1.Location = new System.Drawing.Point(297, 147);
            this.ckLatch1.Name = "ckLatch1";
            this.ckLatch1.Size = new System.Drawing.Size(146, 24);
            this.ckLatch1.TabIndex = 191;
            this.ckLatch1.Tag = "1";
            this.ckLatch1.Text = "Enable Latch Index";
            this.ckLatch1.CheckStateChanged += new System.EventHandler(this.SetLatchIndex);
            // 
            // ckLatch0
            // 
            this.ckLatch0.Location = new System.Drawing.Point(297, 119);
            this.ckLatch0.Name = "ckLatch0";
            this.ckLatch0.Size = new System.Drawing.Size(146, 24);
            this.ckLatch0.TabIndex = 190;
            this.ckLatch0.Tag = "0";
            this.ckLatch0.Text = "Enable Latch Index";
            this.ckLatch0.CheckStateChanged += new System.EventHandler(this.SetLatchIndex);
            // 
            // label7
            // 
            this.label7.Location = new System.Drawing.Point(455, 97);
            this.label7.Name = "label7";
            this.label7.Size = new System.Drawing.Size(129, 18);
            this.label7.Text = "Latch Enable Status";
            // 
            // Form1
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(96F, 96F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi;
            this.AutoScroll = true;
            this.ClientSize = new System.Drawing.Size(620, 324);
            this.Controls.Add(this.label7);
            this.Controls.Add(this.ckLatch2);
            this.Controls.Add(this.ckLatch1);
            this.Controls.Add(this.ckLatch0);
            this.Controls.Add(this.txtEn2);
            this.Controls.Add(this.txtEn1);
            this.Controls.Add(this.txtEn0);
            this.Controls.Add(this.label15);
            this.Controls.Add(this.label16);
            this.Controls.Add(this.label17);
            this.Controls.Add(this.label14);
            this.Controls.Add(this.cmdPreset2);
            this.Controls.Add(this.cmdPreset1);
            this.Controls.Add(this.cmdPreset0);
            this.Controls.Add(this.txtFreq2);
            this.Controls.Add(this.txtFreq1);
            this.Controls.Add(this.txtFreq0);
            this.Controls.Add(this.txtPreset2);
            this.Controls.Add(this.txtPreset1);
            this.Controls.Add(this.txtPreset0);
            this.Controls.Add(this.label13);
            this.Controls.Add(this.ckXOR2);
            this.Controls.Add(this.ckXOR1);
            this.Controls.Add(this.ckXOR0);
            this.Controls.Add(this.label9);
            this.Controls.Add(this.txtZ2);
            this.Controls.Add(this.txtZ1);
            this.Controls.Add(this.txtZ0);
            this.Controls.Add(this.label8);
            this.Controls.Add(this.txtL2);
            this.Controls.Add(this.txtL1);
            this.Controls.Add(this.txtL0);
            this.Controls.Add(this.btnSetMode);
            this.Controls.Add(this.label5);
            this.Controls.Add(this.btnReset);
            this.Controls.Add(this.btnInit);
            this.Controls.Add(this.txtFirmware);
            this.Controls.Add(this.label2);
            this.Controls.Add(this.txtLibDate);
            this.Controls.Add(this.label6);
            this.Controls.Add(this.txtLibVer);
            this.Controls.Add(this.label4);
            this.Controls.Add(this.cboMode);
            this.Controls.Add(this.cboSlotIndex);
            this.Controls.Add(this.btnExit);
            this.Controls.Add(this.btnClrLatched);
            this.Controls.Add(this.txtCH02);
            this.Controls.Add(this.label12);
            this.Controls.Add(this.txtCH01);
            this.Controls.Add(this.label11);
            this.Controls.Add(this.txtCH00);
            this.Controls.Add(this.label10);
            this.Controls.Add(this.label3);
            this.Controls.Add(this.label1);
            this.Name = "Form1";
            this.Text = "i-8093W Demo for DotNet Version";
            this.Load += new System.EventHandler(this.Form1_Load);
            this.Activated += new System.EventHandler(this.Form1_Activated);
            this.Closing += new System.ComponentModel.CancelEventHandler(this.Form1_Closing);
            this.ResumeLayout(false);

        }
		#endregion
	}
}
