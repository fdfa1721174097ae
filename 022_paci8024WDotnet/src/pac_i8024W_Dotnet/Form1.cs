/*
 * Windows Forms demo that writes one analog output value to a module through the
 * pac8024WNet.pac8024W library. The constructor fills label arrays, and Form1_Load copies them
 * into the combo boxes, so each combo box's SelectedIndex is the slot number, channel number or
 * output type. Form1_Load also shows the library version and date. Choosing a slot calls Init for
 * that slot and shows whether a module answered. Pressing the output button checks the typed value
 * against the chosen type's range and calls the matching library write, with problems shown in the
 * status bar.
 */
using System;
using System.Drawing;
using System.Windows.Forms;

namespace pac_i8024W_Dotnet
{
	/// <summary>
	/// Summary description for Form1.
	/// </summary>
	public class Form1 : System.Windows.Forms.Form
	{
		
		private System.ComponentModel.IContainer components;
		/// <summary>
		/// The order of these labels sets the cboRange indexes that btnAO_Click matches as cases 0
		/// to 3.
		/// </summary>
		private string[] typeStr = new string[5];
		private string[] slotStr = new string[8];
		private string[] chStr = new string[4];

		public Form1()
		{
			typeStr[0] = "Voltage(+/- 10.0)(unit: V)";
			typeStr[1] = "Current(0.0 ~ 20.0)(unit: mA)";
			typeStr[2] = "Voltage(-32768~32767)(unit: none)";
			typeStr[3] = "Current(0~32768)(unit: none)";
			
			slotStr[0] = "Slot 0";
			slotStr[1] = "Slot 1";
			slotStr[2] = "Slot 2";
			slotStr[3] = "Slot 3";
			slotStr[4] = "Slot 4";
			slotStr[5] = "Slot 5";
			slotStr[6] = "Slot 6";
			slotStr[7] = "Slot 7";


			chStr[0] = "Channel 0";
			chStr[1] = "Channel 1";
			chStr[2] = "Channel 2";
			chStr[3] = "Channel 3";
			
			InitializeComponent();
		}

		private System.Windows.Forms.MainMenu mainMenu1;
		private System.Windows.Forms.Label label1;
		private System.Windows.Forms.Label label3;
		private System.Windows.Forms.Label label10;
		private System.Windows.Forms.TextBox txtAO;
		private System.Windows.Forms.Button btnAO;
		private System.Windows.Forms.Button btnExit;
		private System.Windows.Forms.ComboBox cboSlotIndex;
		private System.Windows.Forms.ComboBox cboRange;
		private System.Windows.Forms.Timer timer1;
		private System.Windows.Forms.Label label4;
		private System.Windows.Forms.TextBox txtLibVer;
		private System.Windows.Forms.TextBox txtLibDate;
		private System.Windows.Forms.Label label6;
		private System.Windows.Forms.Label lbID;
		private System.Windows.Forms.ComboBox cboChIndex;
		private System.Windows.Forms.Label label5;
		private System.Windows.Forms.StatusBar sBar;

		private void Form1_Load(object sender, System.EventArgs e)
		{
			int i;

			for(i = 0; i < 4; i++)
				cboRange.Items.Add(typeStr[i]);

			for(i = 0; i < 8; i++)
				cboSlotIndex.Items.Add(slotStr[i]);

			for(i = 0; i < 4; i++)
				cboChIndex.Items.Add(chStr[i]);
						
			// X4 prints the version as at least four upper-case hex digits, so 258 shows as 0102.
			txtLibVer.Text = String.Format("{0:X4}",pac8024WNet.pac8024W.LibVersion());
			txtLibDate.Text = pac8024WNet.pac8024W.LibDate();
		}
		private void btnExit_Click(object sender, System.EventArgs e)
		{
			System.Windows.Forms.Application.Exit();
		}
		private void btnAO_Click(object sender, System.EventArgs e)
		{
			short slot, ch;

			// A combo box with nothing chosen gives -1, and the cast keeps it as -1.
			slot = (short)cboSlotIndex.SelectedIndex;
			ch = (short)cboChIndex.SelectedIndex;

			// Text that is no number of the chosen type, or too long for it, is out of range too.
			try
			{
				// If no output type is chosen, SelectedIndex is -1, no case matches, and nothing
				// is written or shown.
				switch (cboRange.SelectedIndex)
				{
					case 0:
						// Convert.ToSingle throws on empty or non-numeric text; the catch below
						// shows the range message.
						if ((Convert.ToSingle(txtAO.Text) > 10) ||
							(Convert.ToSingle(txtAO.Text) < -10) )
						{
							sBar.Text = "Output Data out of range";
							return;
						}
						else
						{
							// The text is parsed a third time here; only a value that passed both
							// bounds checks reaches the library.
							pac8024WNet.pac8024W.VoltageOut(slot, ch, Convert.ToSingle(txtAO.Text));
							// Clearing the status bar removes an earlier range message after a
							// good write.
							sBar.Text = "";
						}
						
						break;
					case 1:
						if ((Convert.ToSingle(txtAO.Text) > 20) ||
							(Convert.ToSingle(txtAO.Text) < 0) )
						{
							sBar.Text = "Output Data out of range";
							return;
						}
						else
						{
							pac8024WNet.pac8024W.CurrentOut(slot, ch, Convert.ToSingle(txtAO.Text));	
							sBar.Text = "";
						}
						break;
					case 2:
						// The check is done in Int32 so the Int16 conversion below only sees
						// values that fit; 40000 fails here and the write is skipped.
						if ((Convert.ToInt32(txtAO.Text) > 32767) ||
							(Convert.ToInt32(txtAO.Text) < -32768) )
						{
							sBar.Text = "Output Data out of range";
							return;
						}
						else
						{
							pac8024WNet.pac8024W.VoltageOut_Hex(slot, ch, Convert.ToInt16(txtAO.Text));
							sBar.Text = "";
						}
						break;

					case 3:
						// Same check as the raw voltage case, but negative values are refused, so
						// only 0 to 32767 pass.
						if ((Convert.ToInt32(txtAO.Text) > 32767) ||
							(Convert.ToInt32(txtAO.Text) < 0) )
						{
							sBar.Text = "Output Data out of range";
							return;
						}
						else
						{
							pac8024WNet.pac8024W.CurrentOut_Hex(slot, ch, Convert.ToInt16(txtAO.Text));		
							sBar.Text = "";
						}
						break;
					
				}
			}
			catch (Exception ex) when (ex is FormatException || ex is OverflowException)
			{
				sBar.Text = "Output Data out of range";
			}

		}

		private void cboSlotIndex_SelectedIndexChanged(object sender, System.EventArgs e)
		{
			short err;
			short slot = (short)cboSlotIndex.SelectedIndex;

			// Init's result only decides the label: zero means a module was found, and any other
			// code means none.
			err = pac8024WNet.pac8024W.Init(slot);

			if(err == 0)
				lbID.Text = "Find a 8024W at slot " + slot.ToString();
			else
				lbID.Text = "No 8024W at slot " + slot.ToString();
		}

		/// <summary>
		/// Clean up any resources being used.
		/// </summary>
		protected override void Dispose( bool disposing )
		{
			// Disposing the designer container happens only on an explicit Dispose, not during
			// finalization.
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
			this.txtAO = new System.Windows.Forms.TextBox();
			this.btnAO = new System.Windows.Forms.Button();
			this.btnExit = new System.Windows.Forms.Button();
			this.cboSlotIndex = new System.Windows.Forms.ComboBox();
			this.cboRange = new System.Windows.Forms.ComboBox();
			this.timer1 = new System.Windows.Forms.Timer();
			this.label4 = new System.Windows.Forms.Label();
			this.txtLibVer = new System.Windows.Forms.TextBox();
			this.txtLibDate = new System.Windows.Forms.TextBox();
			this.label6 = new System.Windows.Forms.Label();
			this.lbID = new System.Windows.Forms.Label();
			this.cboChIndex = new System.Windows.Forms.ComboBox();
			this.label5 = new System.Windows.Forms.Label();
			this.sBar = new System.Windows.Forms.StatusBar();
			this.SuspendLayout();
			// 
			// label1
			// 
			this.label1.Location = new System.Drawing.Point(14, 51);
			this.label1.Name = "label1";
			this.label1.Size = new System.Drawing.Size(195, 19);
			this.label1.Text = "Select 8024HW slot Index";
			// 
			// label3
			// 
			this.label3.Location = new System.Drawing.Point(14, 77);
			this.label3.Name = "label3";
			this.label3.Size = new System.Drawing.Size(195, 19);
			this.label3.Text = "Select 8024W output type";
			// 
			// label10
			// 
			this.label10.Location = new System.Drawing.Point(14, 136);
			this.label10.Name = "label10";
			this.label10.Size = new System.Drawing.Size(100, 17);
			this.label10.Text = "Output Value";
			// 
			// txtAO
			// 
			this.txtAO.Location = new System.Drawing.Point(215, 136);
			this.txtAO.Name = "txtAO";
			this.txtAO.Size = new System.Drawing.Size(172, 23);
			this.txtAO.TabIndex = 19;
			// 
			// btnAO
			// 
			this.btnAO.Location = new System.Drawing.Point(14, 156);
			this.btnAO.Name = "btnAO";
			this.btnAO.Size = new System.Drawing.Size(80, 19);
			this.btnAO.TabIndex = 65;
			this.btnAO.Text = "AO Output";
			this.btnAO.Click += new System.EventHandler(this.btnAO_Click);
			// 
			// btnExit
			// 
			this.btnExit.Location = new System.Drawing.Point(14, 196);
			this.btnExit.Name = "btnExit";
			this.btnExit.Size = new System.Drawing.Size(80, 19);
			this.btnExit.TabIndex = 66;
			this.btnExit.Text = "Exit";
			this.btnExit.Click += new System.EventHandler(this.btnExit_Click);
			// 
			// cboSlotIndex
			// 
			this.cboSlotIndex.Location = new System.Drawing.Point(215, 51);
			this.cboSlotIndex.Name = "cboSlotIndex";
			this.cboSlotIndex.Size = new System.Drawing.Size(118, 23);
			this.cboSlotIndex.TabIndex = 67;
			this.cboSlotIndex.SelectedIndexChanged += new System.EventHandler(this.cboSlotIndex_SelectedIndexChanged);
			// 
			// cboRange
			// 
			this.cboRange.Location = new System.Drawing.Point(215, 78);
			this.cboRange.Name = "cboRange";
			this.cboRange.Size = new System.Drawing.Size(172, 23);
			this.cboRange.TabIndex = 68;
			// 
			// label4
			// 
			this.label4.Location = new System.Drawing.Point(14, 16);
			this.label4.Name = "label4";
			this.label4.Size = new System.Drawing.Size(113, 19);
			this.label4.Text = "Library Version";
			// 
			// txtLibVer
			// 
			this.txtLibVer.Location = new System.Drawing.Point(133, 16);
			this.txtLibVer.Name = "txtLibVer";
			this.txtLibVer.ReadOnly = true;
			this.txtLibVer.Size = new System.Drawing.Size(92, 23);
			this.txtLibVer.TabIndex = 90;
			// 
			// txtLibDate
			// 
			this.txtLibDate.Location = new System.Drawing.Point(339, 16);
			this.txtLibDate.Name = "txtLibDate";
			this.txtLibDate.ReadOnly = true;
			this.txtLibDate.Size = new System.Drawing.Size(146, 23);
			this.txtLibDate.TabIndex = 92;
			// 
			// label6
			// 
			this.label6.Location = new System.Drawing.Point(231, 16);
			this.label6.Name = "label6";
			this.label6.Size = new System.Drawing.Size(102, 19);
			this.label6.Text = "Library Date";
			// 
			// lbID
			// 
			this.lbID.BackColor = System.Drawing.SystemColors.ControlLightLight;
			this.lbID.Location = new System.Drawing.Point(339, 51);
			this.lbID.Name = "lbID";
			this.lbID.Size = new System.Drawing.Size(146, 19);
			// 
			// cboChIndex
			// 
			this.cboChIndex.Location = new System.Drawing.Point(215, 106);
			this.cboChIndex.Name = "cboChIndex";
			this.cboChIndex.Size = new System.Drawing.Size(172, 23);
			this.cboChIndex.TabIndex = 122;
			// 
			// label5
			// 
			this.label5.Location = new System.Drawing.Point(14, 106);
			this.label5.Name = "label5";
			this.label5.Size = new System.Drawing.Size(195, 19);
			this.label5.Text = "Select 8024W output channel";
			// 
			// sBar
			// 
			this.sBar.Font = new System.Drawing.Font("Tahoma", 8F, System.Drawing.FontStyle.Regular);
			this.sBar.Location = new System.Drawing.Point(0, 218);
			this.sBar.Name = "sBar";
			this.sBar.Size = new System.Drawing.Size(503, 20);
			// 
			// Form1
			// 
			this.AutoScaleDimensions = new System.Drawing.SizeF(96F, 96F);
			this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi;
			this.AutoScroll = true;
			this.ClientSize = new System.Drawing.Size(503, 238);
			this.Controls.Add(this.sBar);
			this.Controls.Add(this.cboChIndex);
			this.Controls.Add(this.label5);
			this.Controls.Add(this.lbID);
			this.Controls.Add(this.txtLibDate);
			this.Controls.Add(this.label6);
			this.Controls.Add(this.txtLibVer);
			this.Controls.Add(this.label4);
			this.Controls.Add(this.cboRange);
			this.Controls.Add(this.cboSlotIndex);
			this.Controls.Add(this.btnExit);
			this.Controls.Add(this.btnAO);
			this.Controls.Add(this.txtAO);
			this.Controls.Add(this.label10);
			this.Controls.Add(this.label3);
			this.Controls.Add(this.label1);
			this.Menu = this.mainMenu1;
			this.Name = "Form1";
			this.Text = "i-8024W Demo for DotNet Version";
			this.Load += new System.EventHandler(this.Form1_Load);
			this.ResumeLayout(false);

		}
		#endregion
	}
}
