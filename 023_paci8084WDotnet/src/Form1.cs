/*
 * Provides a Windows Forms front end that drives the pac8084W library for one module slot. The
 * user picks a slot and a mode from two combo boxes, then Init, Set Channel Mode, Read Value and
 * Clear Counter call the library once per channel for eight channels. The slot chosen at Init is
 * kept in slotIndex and reused by every later call. The mode index from cboRange is both sent to
 * SetChannelMode and used to choose which read call Read Value makes.
 */
using System;
using System.Drawing;
using System.Windows.Forms;
using pac8084WNet;

namespace pac_i8084W_Dotnet
{
	/// <summary>
	/// Summary description for Form1.
	/// </summary>
	public class Form1 : System.Windows.Forms.Form
	{
		/// <summary>
		/// Slot passed to every library call; only btnInit_Click sets it, so it stays 0 until Init
		/// is pressed.
		/// </summary>
		int slotIndex = 0;
		/// <summary>
		/// A mode's position here is the mode ID that btnSetMode_Click sends and btnRead_Click
		/// switches on, so reordering these names changes the ID each name sends.
		/// </summary>
		string[] typeStr = new string[5];
		/// <summary>
		/// A name's position is the slot index it selects, so choosing "Slot 3" stores 3 in
		/// slotIndex.
		/// </summary>
		string[] slotStr = new string[8];
		private System.Windows.Forms.MainMenu mainMenu1;
		private System.Windows.Forms.Label label1;
		private System.Windows.Forms.Label label3;
		private System.Windows.Forms.Label label10;
		private System.Windows.Forms.TextBox txtCH00;
		private System.Windows.Forms.TextBox txtCH01;
		private System.Windows.Forms.Label label11;
		private System.Windows.Forms.TextBox txtCH02;
		private System.Windows.Forms.Label label12;
		private System.Windows.Forms.TextBox txtCH03;
		private System.Windows.Forms.Label label13;
		private System.Windows.Forms.TextBox txtCH04;
		private System.Windows.Forms.Label label14;
		private System.Windows.Forms.TextBox txtCH05;
		private System.Windows.Forms.Label label15;
		private System.Windows.Forms.TextBox txtCH06;
		private System.Windows.Forms.Label label16;
		private System.Windows.Forms.TextBox txtCH07;
		private System.Windows.Forms.Label label17;
		private System.Windows.Forms.Button btnRead;
		private System.Windows.Forms.Button btnExit;
		private System.Windows.Forms.ComboBox cboSlotIndex;
		private System.Windows.Forms.ComboBox cboRange;
		private System.Windows.Forms.Label label4;
		private System.Windows.Forms.TextBox txtLibVer;
		private System.Windows.Forms.TextBox txtLibDate;
		private System.Windows.Forms.Label label6;
		private System.Windows.Forms.TextBox txtFirmware;
		private System.Windows.Forms.Label label2;
		private System.Windows.Forms.Button btnInit;
		private System.Windows.Forms.Button btnClr;
		private System.Windows.Forms.TextBox txtOv0;
		private System.Windows.Forms.TextBox txtOv1;
		private System.Windows.Forms.TextBox txtOv2;
		private System.Windows.Forms.TextBox txtOv3;
		private System.Windows.Forms.TextBox txtOv4;
		private System.Windows.Forms.TextBox txtOv5;
		private System.Windows.Forms.TextBox txtOv6;
		private System.Windows.Forms.TextBox txtOv7;
		private System.Windows.Forms.Label label5;
		private System.Windows.Forms.Label label7;
		private System.Windows.Forms.Button btnSetMode;

		/// <summary>
		/// Required designer variable.
		/// </summary>
		private System.ComponentModel.IContainer components = null;

		public Form1()
		{
			typeStr[0]="Pulse / Dir";
			typeStr[1]="Up / Down";
			typeStr[2]="Frequency";
			typeStr[3]="Up Counter";
			typeStr[4]="A/B Phase";

			slotStr[0]="Slot 0";
			slotStr[1]="Slot 1";
			slotStr[2]="Slot 2";
			slotStr[3]="Slot 3";
			slotStr[4]="Slot 4";
			slotStr[5]="Slot 5";
			slotStr[6]="Slot 6";
			slotStr[7]="Slot 7";
			
			InitializeComponent();
		}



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

		#region Windows Form Designer generated code
		/// <summary>
		/// Required method for Designer support - do not modify
		/// the contents of this method with the code editor.
		/// </summary>
		private void InitializeComponent()
		{
			this.mainMenu1 = new System.Windows.Forms.MainMenu();
			this.label1 = new System.Windows.Forms.Label();
			this.label3 = new System.Windows.Forms.Label();
			this.label10 = new System.Windows.Forms.Label();
			this.txtCH00 = new System.Windows.Forms.TextBox();
			this.txtCH01 = new System.Windows.Forms.TextBox();
			this.label11 = new System.Windows.Forms.Label();
			this.txtCH02 = new System.Windows.Forms.TextBox();
			this.label12 = new System.Windows.Forms.Label();
			this.txtCH03 = new System.Windows.Forms.TextBox();
			this.label13 = new System.Windows.Forms.Label();
			this.txtCH04 = new System.Windows.Forms.TextBox();
			this.label14 = new System.Windows.Forms.Label();
			this.txtCH05 = new System.Windows.Forms.TextBox();
			this.label15 = new System.Windows.Forms.Label();
			this.txtCH06 = new System.Windows.Forms.TextBox();
			this.label16 = new System.Windows.Forms.Label();
			this.txtCH07 = new System.Windows.Forms.TextBox();
			this.label17 = new System.Windows.Forms.Label();
			this.btnRead = new System.Windows.Forms.Button();
			this.btnExit = new System.Windows.Forms.Button();
			this.cboSlotIndex = new System.Windows.Forms.ComboBox();
			this.cboRange = new System.Windows.Forms.ComboBox();
			this.label4 = new System.Windows.Forms.Label();
			this.txtLibVer = new System.Windows.Forms.TextBox();
			this.txtLibDate = new System.Windows.Forms.TextBox();
			this.label6 = new System.Windows.Forms.Label();
			this.txtFirmware = new System.Windows.Forms.TextBox();
			this.label2 = new System.Windows.Forms.Label();
			this.btnInit = new System.Windows.Forms.Button();
			this.btnClr = new System.Windows.Forms.Button();
			this.txtOv0 = new System.Windows.Forms.TextBox();
			this.txtOv1 = new System.Windows.Forms.TextBox();
			this.txtOv2 = new System.Windows.Forms.TextBox();
			this.txtOv3 = new System.Windows.Forms.TextBox();
			this.txtOv4 = new System.Windows.Forms.TextBox();
			this.txtOv5 = new System.Windows.Forms.TextBox();
			this.txtOv6 = new System.Windows.Forms.TextBox();
			this.txtOv7 = new System.Windows.Forms.TextBox();
			this.label5 = new System.Windows.Forms.Label();
			this.label7 = new System.Windows.Forms.Label();
			this.btnSetMode = new System.Windows.Forms.Button();
			this.SuspendLayout();
			// 
			// label1
			// 
			this.label1.Location = new System.Drawing.Point(19, 60);
			this.label1.Name = "label1";
			this.label1.Size = new System.Drawing.Size(171, 28);
			this.label1.Text = "Select 8084W slot Index";
			// 
			// label3
			// 
			this.label3.Location = new System.Drawing.Point(19, 88);
			this.label3.Name = "label3";
			this.label3.Size = new System.Drawing.Size(171, 28);
			this.label3.Text = "Select 8084W input range";
			// 
			// label10
			// 
			this.label10.Location = new System.Drawing.Point(19, 216);
			this.label10.Name = "label10";
			this.label10.Size = new System.Drawing.Size(42, 28);
			this.label10.Text = "CH:00";
			// 
			// txtCH00
			// 
			this.txtCH00.Location = new System.Drawing.Point(85, 216);
			this.txtCH00.Name = "txtCH00";
			this.txtCH00.Size = new System.Drawing.Size(133, 23);
			this.txtCH00.TabIndex = 19;
			// 
			// txtCH01
			// 
			this.txtCH01.Location = new System.Drawing.Point(85, 245);
			this.txtCH01.Name = "txtCH01";
			this.txtCH01.Size = new System.Drawing.Size(133, 23);
			this.txtCH01.TabIndex = 21;
			// 
			// label11
			// 
			this.label11.Location = new System.Drawing.Point(19, 245);
			this.label11.Name = "label11";
			this.label11.Size = new System.Drawing.Size(42, 28);
			this.label11.Text = "CH:01";
			// 
			// txtCH02
			// 
			this.txtCH02.Location = new System.Drawing.Point(85, 274);
			this.txtCH02.Name = "txtCH02";
			this.txtCH02.Size = new System.Drawing.Size(133, 23);
			this.txtCH02.TabIndex = 24;
			// 
			// label12
			// 
			this.label12.Location = new System.Drawing.Point(19, 274);
			this.label12.Name = "label12";
			this.label12.Size = new System.Drawing.Size(42, 28);
			this.label12.Text = "CH:02";
			// 
			// txtCH03
			// 
			this.txtCH03.Location = new System.Drawing.Point(85, 303);
			this.txtCH03.Name = "txtCH03";
			this.txtCH03.Size = new System.Drawing.Size(133, 23);
			this.txtCH03.TabIndex = 27;
			// 
			// label13
			// 
			this.label13.Location = new System.Drawing.Point(19, 303);
			this.label13.Name = "label13";
			this.label13.Size = new System.Drawing.Size(42, 28);
			this.label13.Text = "CH:03";
			// 
			// txtCH04
			// 
			this.txtCH04.Location = new System.Drawing.Point(85, 332);
			this.txtCH04.Name = "txtCH04";
			this.txtCH04.Size = new System.Drawing.Size(133, 23);
			this.txtCH04.TabIndex = 30;
			// 
			// label14
			// 
			this.label14.Location = new System.Drawing.Point(19, 332);
			this.label14.Name = "label14";
			this.label14.Size = new System.Drawing.Size(42, 28);
			this.label14.Text = "CH:04";
			// 
			// txtCH05
			// 
			this.txtCH05.Location = new System.Drawing.Point(85, 361);
			this.txtCH05.Name = "txtCH05";
			this.txtCH05.Size = new System.Drawing.Size(133, 23);
			this.txtCH05.TabIndex = 33;
			// 
			// label15
			// 
			this.label15.Location = new System.Drawing.Point(19, 361);
			this.label15.Name = "label15";
			this.label15.Size = new System.Drawing.Size(42, 28);
			this.label15.Text = "CH:05";
			// 
			// txtCH06
			// 
			this.txtCH06.Location = new System.Drawing.Point(85, 390);
			this.txtCH06.Name = "txtCH06";
			this.txtCH06.Size = new System.Drawing.Size(133, 23);
			this.txtCH06.TabIndex = 36;
			// 
			// label16
			// 
			this.label16.Location = new System.Drawing.Point(19, 390);
			this.label16.Name = "label16";
			this.label16.Size = new System.Drawing.Size(42, 28);
			this.label16.Text = "CH:06";
			// 
			// txtCH07
			// 
			this.txtCH07.Location = new System.Drawing.Point(85, 419);
			this.txtCH07.Name = "txtCH07";
			this.txtCH07.Size = new System.Drawing.Size(133, 23);
			this.txtCH07.TabIndex = 39;
			// 
			// label17
			// 
			this.label17.Location = new System.Drawing.Point(19, 419);
			this.label17.Name = "label17";
			this.label17.Size = new System.Drawing.Size(42, 28);
			this.label17.Text = "CH:07";
			// 
			// btnRead
			// 
			this.btnRead.Location = new System.Drawing.Point(331, 329);
			this.btnRead.Name = "btnRead";
			this.btnRead.Size = new System.Drawing.Size(129, 34);
			this.btnRead.TabIndex = 65;
			this.btnRead.Text = "Read Value";
			this.btnRead.Click += new System.EventHandler(this.btnRead_Click);
			// 
			// btnExit
			// 
			this.btnExit.Location = new System.Drawing.Point(331, 409);
			this.btnExit.Name = "btnExit";
			this.btnExit.Size = new System.Drawing.Size(129, 33);
			this.btnExit.TabIndex = 66;
			this.btnExit.Text = "Exit";
			this.btnExit.Click += new System.EventHandler(this.btnExit_Click);
			// 
			// cboSlotIndex
			// 
			this.cboSlotIndex.Location = new System.Drawing.Point(185, 59);
			this.cboSlotIndex.Name = "cboSlotIndex";
			this.cboSlotIndex.Size = new System.Drawing.Size(150, 23);
			this.cboSlotIndex.TabIndex = 67;
			// 
			// cboRange
			// 
			this.cboRange.Location = new System.Drawing.Point(185, 88);
			this.cboRange.Name = "cboRange";
			this.cboRange.Size = new System.Drawing.Size(150, 23);
			this.cboRange.TabIndex = 68;
			// 
			// label4
			// 
			this.label4.Location = new System.Drawing.Point(19, 126);
			this.label4.Name = "label4";
			this.label4.Size = new System.Drawing.Size(100, 24);
			this.label4.Text = "Library Version";
			// 
			// txtLibVer
			// 
			this.txtLibVer.Location = new System.Drawing.Point(19, 153);
			this.txtLibVer.Name = "txtLibVer";
			this.txtLibVer.ReadOnly = true;
			this.txtLibVer.Size = new System.Drawing.Size(90, 23);
			this.txtLibVer.TabIndex = 90;
			// 
			// txtLibDate
			// 
			this.txtLibDate.Location = new System.Drawing.Point(161, 153);
			this.txtLibDate.Name = "txtLibDate";
			this.txtLibDate.ReadOnly = true;
			this.txtLibDate.Size = new System.Drawing.Size(90, 23);
			this.txtLibDate.TabIndex = 92;
			// 
			// label6
			// 
			this.label6.Location = new System.Drawing.Point(161, 126);
			this.label6.Name = "label6";
			this.label6.Size = new System.Drawing.Size(100, 24);
			this.label6.Text = "Library Date";
			// 
			// txtFirmware
			// 
			this.txtFirmware.Location = new System.Drawing.Point(309, 153);
			this.txtFirmware.Name = "txtFirmware";
			this.txtFirmware.ReadOnly = true;
			this.txtFirmware.Size = new System.Drawing.Size(90, 23);
			this.txtFirmware.TabIndex = 95;
			// 
			// label2
			// 
			this.label2.Location = new System.Drawing.Point(309, 125);
			this.label2.Name = "label2";
			this.label2.Size = new System.Drawing.Size(117, 24);
			this.label2.Text = "Firmware Version";
			// 
			// btnInit
			// 
			this.btnInit.Location = new System.Drawing.Point(353, 60);
			this.btnInit.Name = "btnInit";
			this.btnInit.Size = new System.Drawing.Size(132, 22);
			this.btnInit.TabIndex = 109;
			this.btnInit.Text = " Init Module";
			this.btnInit.Click += new System.EventHandler(this.btnInit_Click);
			// 
			// btnClr
			// 
			this.btnClr.Location = new System.Drawing.Point(331, 369);
			this.btnClr.Name = "btnClr";
			this.btnClr.Size = new System.Drawing.Size(129, 34);
			this.btnClr.TabIndex = 110;
			this.btnClr.Text = "Clear Counter";
			this.btnClr.Click += new System.EventHandler(this.btnClr_Click);
			// 
			// txtOv0
			// 
			this.txtOv0.Location = new System.Drawing.Point(235, 216);
			this.txtOv0.Name = "txtOv0";
			this.txtOv0.Size = new System.Drawing.Size(63, 23);
			this.txtOv0.TabIndex = 111;
			// 
			// txtOv1
			// 
			this.txtOv1.Location = new System.Drawing.Point(235, 245);
			this.txtOv1.Name = "txtOv1";
			this.txtOv1.Size = new System.Drawing.Size(63, 23);
			this.txtOv1.TabIndex = 112;
			// 
			// txtOv2
			// 
			this.txtOv2.Location = new System.Drawing.Point(235, 274);
			this.txtOv2.Name = "txtOv2";
			this.txtOv2.Size = new System.Drawing.Size(63, 23);
			this.txtOv2.TabIndex = 113;
			// 
			// txtOv3
			// 
			this.txtOv3.Location = new System.Drawing.Point(235, 303);
			this.txtOv3.Name = "txtOv3";
			this.txtOv3.Size = new System.Drawing.Size(63, 23);
			this.txtOv3.TabIndex = 114;
			// 
			// txtOv4
			// 
			this.txtOv4.Location = new System.Drawing.Point(235, 332);
			this.txtOv4.Name = "txtOv4";
			this.txtOv4.Size = new System.Drawing.Size(63, 23);
			this.txtOv4.TabIndex = 115;
			// 
			// txtOv5
			// 
			this.txtOv5.Location = new System.Drawing.Point(235, 361);
			this.txtOv5.Name = "txtOv5";
			this.txtOv5.Size = new System.Drawing.Size(63, 23);
			this.txtOv5.TabIndex = 116;
			// 
			// txtOv6
			// 
			this.txtOv6.Location = new System.Drawing.Point(235, 390);
			this.txtOv6.Name = "txtOv6";
			this.txtOv6.Size = new System.Drawing.Size(63, 23);
			this.txtOv6.TabIndex = 117;
			// 
			// txtOv7
			// 
			this.txtOv7.Location = new System.Drawing.Point(235, 419);
			this.txtOv7.Name = "txtOv7";
			this.txtOv7.Size = new System.Drawing.Size(63, 23);
			this.txtOv7.TabIndex = 118;
			// 
			// label5
			// 
			this.label5.Location = new System.Drawing.Point(106, 189);
			this.label5.Name = "label5";
			this.label5.Size = new System.Drawing.Size(100, 24);
			this.label5.Text = "Counter Value";
			// 
			// label7
			// 
			this.label7.Location = new System.Drawing.Point(235, 189);
			this.label7.Name = "label7";
			this.label7.Size = new System.Drawing.Size(100, 24);
			this.label7.Text = "Overflow";
			// 
			// btnSetMode
			// 
			this.btnSetMode.Location = new System.Drawing.Point(353, 88);
			this.btnSetMode.Name = "btnSetMode";
			this.btnSetMode.Size = new System.Drawing.Size(129, 23);
			this.btnSetMode.TabIndex = 123;
			this.btnSetMode.Text = "Set Channel Mode";
			this.btnSetMode.Click += new System.EventHandler(this.btnSetMode_Click);
			// 
			// Form1
			// 
			this.AutoScaleDimensions = new System.Drawing.SizeF(96F, 96F);
			this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi;
			this.AutoScroll = true;
			this.ClientSize = new System.Drawing.Size(509, 458);
			this.Controls.Add(this.btnSetMode);
			this.Controls.Add(this.label7);
			this.Controls.Add(this.label5);
			this.Controls.Add(this.txtOv7);
			this.Controls.Add(this.txtOv6);
			this.Controls.Add(this.txtOv5);
			this.Controls.Add(this.txtOv4);
			this.Controls.Add(this.txtOv3);
			this.Controls.Add(this.txtOv2);
			this.Controls.Add(this.txtOv1);
			this.Controls.Add(this.txtOv0);
			this.Controls.Add(this.btnClr);
			this.Controls.Add(this.btnInit);
			this.Controls.Add(this.txtFirmware);
			this.Controls.Add(this.label2);
			this.Controls.Add(this.txtLibDate);
			this.Controls.Add(this.label6);
			this.Controls.Add(this.txtLibVer);
			this.Controls.Add(this.label4);
			this.Controls.Add(this.cboRange);
			this.Controls.Add(this.cboSlotIndex);
			this.Controls.Add(this.btnExit);
			this.Controls.Add(this.btnRead);
			this.Controls.Add(this.txtCH07);
			this.Controls.Add(this.label17);
			this.Controls.Add(this.txtCH06);
			this.Controls.Add(this.label16);
			this.Controls.Add(this.txtCH05);
			this.Controls.Add(this.label15);
			this.Controls.Add(this.txtCH04);
			this.Controls.Add(this.label14);
			this.Controls.Add(this.txtCH03);
			this.Controls.Add(this.label13);
			this.Controls.Add(this.txtCH02);
			this.Controls.Add(this.label12);
			this.Controls.Add(this.txtCH01);
			this.Controls.Add(this.label11);
			this.Controls.Add(this.txtCH00);
			this.Controls.Add(this.label10);
			this.Controls.Add(this.label3);
			this.Controls.Add(this.label1);
			this.Menu = this.mainMenu1;
			this.Name = "Form1";
			this.Text = "i-8080W Demo for DotNet Version";
			this.Load += new System.EventHandler(this.Form1_Load);
			this.ResumeLayout(false);
		}
		#endregion
	
		private void Form1_Load(object sender, System.EventArgs e)
		{
			uint i;

			// These loop bounds of 5 and 8 must stay equal to the sizes of typeStr and slotStr.
			for( i=0; i<5; i++ )
			{
				cboRange.Items.Add( typeStr[i] );
			}

			for( i=0; i<8; i++ )
			{
				cboSlotIndex.Items.Add( slotStr[i] );
			}
		}

		private void btnExit_Click(object sender, System.EventArgs e)
		{
			Application.Exit();
		}

		
		private void btnRead_Click(object sender, System.EventArgs e)
		{

			Int16 funModeID=0;
			// Index i in these two arrays is channel i's row, with its value box and its overflow
			// box.
			TextBox[] txtCnt={ txtCH00, txtCH01, txtCH02, txtCH03, txtCH04, txtCH05, txtCH06, txtCH07 };
			TextBox[] txtOv ={ txtOv0, txtOv1, txtOv2, txtOv3, txtOv4, txtOv5, txtOv6, txtOv7 };

			UInt32 Freq=0;
			UInt16 UpCnt=0;
			Int32  PulseDir=0;
			Int16  PulseDir_Ov=0;
			int i;
			// With no mode selected, SelectedIndex is -1, no case below matches, and the boxes
			// keep their old text.
			funModeID=(Int16)cboRange.SelectedIndex;
			for( i=0; i<8; i++) 
			{
				switch (funModeID) 
				{
					case 0:
						// The same ref variables are reused for every channel, and each call
						// overwrites them before they are shown.
						pac8084W.ReadPulseDir(slotIndex, i, ref PulseDir, ref PulseDir_Ov);
						txtCnt[i].Text=PulseDir.ToString();
						txtOv[i].Text=PulseDir_Ov.ToString();
						break;
					case 1:
						pac8084W.ReadUpDown(slotIndex, i, ref PulseDir, ref PulseDir_Ov);
						txtCnt[i].Text=PulseDir.ToString();
						txtOv[i].Text=PulseDir_Ov.ToString();
						break;
					case 2:
						pac8084W.ReadFreq(slotIndex, i, ref Freq);
						txtCnt[i].Text=Freq.ToString();
						// Frequency mode returns no overflow value, so the overflow column shows a
						// marker instead.
						txtOv[i].Text="-none-";
						break;
					case 3:
						// In this mode the value column shows Freq and the overflow column shows
						// UpCnt.
						pac8084W.ReadUpCnt(slotIndex, i, ref Freq, ref UpCnt);
						txtCnt[i].Text=Freq.ToString();
						txtOv[i].Text=UpCnt.ToString();
						break;
					case 4:
						pac8084W.ReadABPhase(slotIndex, i, ref PulseDir, ref PulseDir_Ov);
						txtCnt[i].Text=PulseDir.ToString();
						txtOv[i].Text=PulseDir_Ov.ToString();
						break;
				}
			}
		}

		private void btnInit_Click(object sender, System.EventArgs e)
		{
			// If no slot is selected, -1 is stored and passed on as it is.
			slotIndex = cboSlotIndex.SelectedIndex ;
			pac8084W.Init( slotIndex );
			// The version is shown as four hex digits, so 258 is displayed as "0102".
			txtLibVer.Text = String.Format( "{0:X4}" , pac8084W.LibVersion() );
			txtLibDate.Text= pac8084W.LibDate();
		}


		private void btnSetMode_Click(object sender, System.EventArgs e)
		{
			int i;
			Int16 funModeID= (Int16)cboRange.SelectedIndex;
			for ( i=0; i<8; i++ )
			{
				// Each channel is switched to the selected mode and then has its count cleared
				// straight away.
				pac8084W.SetChannelMode(slotIndex, i, funModeID);
				pac8084W.ClrCnt(slotIndex, i);
			}
		}

		private void btnClr_Click(object sender, System.EventArgs e)
		{
			int cnt;
			for ( cnt = 0; cnt < 8; cnt++ )
				pac8084W.ClrCnt( slotIndex , cnt );		
		}

	}

}
