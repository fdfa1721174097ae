/*
 * Controls the digital outputs of an I/O module in a chosen slot through the PACNET library. Each
 * handler opens a UART handle with an empty name, reads the slot number from cmbDOSlot, makes its
 * library calls and closes the handle, mostly in a finally block. DO values typed by the user are
 * parsed as hexadecimal, and values read back are shown as lowercase hex. Every handler sets iSlot
 * before using it, so no slot value carries over from one call to the next.
 */
using System;
using System.Windows.Forms;

namespace _041RW_demo
{
    public partial class Form1 : Form
    {
        private int iSlot;
        public Form1()
        {
            InitializeComponent();
        }

        private void btnWriteDO_Click(object sender, EventArgs e)
        {
            IntPtr hCom;
            int type=0;

            hCom = PACNET.UART.Open("");
            try
            {
                // Convert.ToInt32 throws on non-numeric text; the finally block still closes the
                // handle.
                iSlot = Convert.ToInt32(cmbDOSlot.Text);
                type = PACNET.Sys.GetModuleType(iSlot);

                // Only these four module type codes lead to a write. Any other code is shown in a
                // message box after the text.
                if (type == 224 || 
                    type == 192 ||
                    type == 128 ||
                    type == 129)
                {
                    // The value text is parsed as base 16, so "FF" becomes 255. The channel count
                    // comes from txtbDOChannels.
                    PACNET.PAC_IO.WriteDO(hCom, iSlot, Convert.ToInt32(txtbDOChannels.Text), Convert.ToUInt32(txtbDOValue.Text, 16));
                }
                else
                {
                    System.Windows.Forms.MessageBox.Show("No module or module is wriong" + type.ToString());
                }
            }
            finally
            {
                PACNET.UART.Close(hCom);
            }

        }
        private void Form1_Load(object sender, EventArgs e)
        {
            // Setting index 0 here gives cmbDOSlot a numeric Text before any handler parses it.
            cmbDOSlot.SelectedIndex = 0;
        }

        private void btnClearDO_Click(object sender, EventArgs e)
        {
            IntPtr hCom;
            hCom = PACNET.UART.Open("");

            try
            {
                iSlot = Convert.ToInt32(cmbDOSlot.Text);
                // Writes zero without checking the module type, then resets the value box to
                // match.
                PACNET.PAC_IO.WriteDO(hCom, iSlot, Convert.ToInt32(txtbDOChannels.Text), 0);
                txtbDOValue.Text = "0";
            }
            finally
            {
                PACNET.UART.Close(hCom);
            }

        }

        private void button1_Click(object sender, EventArgs e)
        {
            uint dwValue = 0;
            iSlot = Convert.ToInt32(cmbDOSlot.Text);
            IntPtr hCom;
            hCom = PACNET.UART.Open("");
            try
            {
                PACNET.PAC_IO.ReadDO(hCom, iSlot, Convert.ToInt32(txtbDOChannels.Text), ref dwValue);

                // The "x" format gives lowercase hex with no prefix, so 255 is shown as "ff".
                txtbReadDo.Text = dwValue.ToString("x"); 
            }
            finally
            {
                PACNET.UART.Close(hCom);
            }
        }

        private void button4_Click(object sender, EventArgs e)
        {
            IntPtr hCom;
            hCom = PACNET.UART.Open("");
            try
            {
                iSlot = Convert.ToInt32(cmbDOSlot.Text);
                // The channel count is fixed at 32 here instead of being read from txtbDOChannels.
                PACNET.PAC_IO.WriteModulePowerOnValueDO(hCom, iSlot,32, Convert.ToUInt32(txtbDOValue.Text, 16));
            }
            finally
            {
                PACNET.UART.Close(hCom);
            }

            // The handle is already closed before the prompt, so it is released even if the user
            // chooses to reboot.
            DialogResult result;
            
            result = MessageBox.Show("Power on value will show after reboot.\nDo you want to reboot now?", "Note", MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1);

            if (result == DialogResult.Yes)
                PACNET.Sys.Reboot();
        }

        private void button3_Click(object sender, EventArgs e)
        {
            IntPtr hCom;
            iSlot = Convert.ToInt32(cmbDOSlot.Text);
            hCom = PACNET.UART.Open("");
            PACNET.PAC_IO.RefreshModuleWDT(hCom, iSlot);
            PACNET.UART.Close(hCom);

        }

        private void button2_Click(object sender, EventArgs e)
        {
            int iEnable =0 ;
            int iTimeout=0;
            
            IntPtr hCom;

            hCom = PACNET.UART.Open("");
            try
            {
                iSlot = Convert.ToInt32(cmbDOSlot.Text);

                PACNET.PAC_IO.WriteModuleSafeValueDO(hCom, iSlot, 32, Convert.ToUInt32(txtbDOValue.Text, 16));

                if (chkWTDOverwrite.Checked)
                    iEnable = 1;

                // Int16.Parse throws on text outside -32768..32767 and then widens the result to
                // int.
                iTimeout =Int16.Parse( txtbWTDTimeout.Text);
                PACNET.PAC_IO.SetModuleWDTConfig(hCom, iSlot, 1, iTimeout, iEnable);
            }
            finally
            {
                PACNET.UART.Close(hCom);
            }
        }
        /// <summary>
        /// Counter written as the DO value on each tick. When it reaches 0xFFFF it is reset to 0
        /// before the write, so the written values cycle from 0 to 0xFFFE.
        /// </summary>
        private uint i = 0;
        private void timer1_Tick(object sender, EventArgs e)
        {
            IntPtr hCom;
            int type = 0;

            hCom = PACNET.UART.Open("");
            iSlot = Convert.ToInt32(cmbDOSlot.Text);

            if (i > 0xfffe)
            {
                i = 0;
            }
            // The module type is checked again on every tick. Each tick with an unmatched type
            // code shows its own message box.
            type = PACNET.Sys.GetModuleType(iSlot);

            if (type == 224 || 
                type == 192 ||
                type == 128 ||
                type == 129)
            {
                PACNET.PAC_IO.WriteDO(hCom, iSlot, Convert.ToInt32(txtbDOChannels.Text), i);
            }
            else
            {
                System.Windows.Forms.MessageBox.Show("No module or module is wriong" + type.ToString());
            }
            PACNET.UART.Close(hCom);
            i++;
        }

        private void chkWTDOverwrite_CheckStateChanged(object sender, EventArgs e)
        {

        }

    }
}
