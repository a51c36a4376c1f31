/*
 * Moves per-button settings between the form's button records and a flat byte layout, and handles
 * the form's menu, toolbar and mode radio-button events. SendBtn packs one BtnStruct entry into
 * bytes 1 to 21 of FenUSBDevice.Outputs.DataBuf. ParseBtnData does the reverse for rows 0 to 28 of
 * deviceArray, filling SaveBtnStruct and then making it the active BtnStruct. Both sides use one
 * bit order: the first flag of each group of eight is the byte's top bit, weight 128. The New,
 * Open and Save handlers combine the save prompt with reloadForm or openFile and re-enable
 * downloadBtn, while ToolStripButton3_Click_1 only writes a text report of every button into
 * Form2.
 */
using CyUSB;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using Microsoft.Win32.SafeHandles;
using System;
using System.Collections.Generic;
using System.Drawing;
using System.IO;
using System.Linq;
using System.Windows.Forms;

namespace LandeVel
{
    public partial class Form1 : System.Windows.Forms.Form
	{
        /// <summary>
        /// Packs button record x into DataBuf bytes 1 to 21; index 0 is not written here. Flag
        /// groups are summed most significant first. Conversions.ToDecimal turns true into -1, so
        /// each sum comes out negative and Math.Abs restores the byte value. Example: with only
        /// APorts[0] and APorts[7] true, the sum is -128 + -1 = -129, and byte 4 is sent as 129.
        /// </summary>
        private void SendBtn(int x)
        {
            // Byte15 is reused: first it holds the dual delay value, later the siren audio value.
            int Byte15;
            decimal Pow2;
            decimal Result;
            int Byte16;
            int Byte17;
            int timerValue = 0;


            //fill byte 1 of the array with the correct button ID
            FenUSBDevice.Outputs.DataBuf[1] = checked((byte)BtnStruct[x].BtnID);

            //fill byte 2 of the array with the correct button action type
            if (BtnStruct[x].BtnActionType == 0)
            {
                // Action types 0 to 3 are copied as they are. Any other value matches no branch
                // and leaves byte 2 as the buffer already held it.
                FenUSBDevice.Outputs.DataBuf[2] = 0;
            }
            else if (BtnStruct[x].BtnActionType == 1)
            {
                FenUSBDevice.Outputs.DataBuf[2] = 1;
            }
            else if (BtnStruct[x].BtnActionType == 2 | BtnStruct[x].BtnActionType == 3)
            {
                if (BtnStruct[x].BtnActionType == 2)
                {
                    FenUSBDevice.Outputs.DataBuf[2] = 2;
                }
                else if (BtnStruct[x].BtnActionType == 3)
                {
                    FenUSBDevice.Outputs.DataBuf[2] = 3;
                }

                // Fill byte 13 of the array with the correct timer value
                timerValue = BtnStruct[x].BtnActionTimerVal;
                // Byte 13 is written only for the two timer types, so for types 0 and 1 it keeps
                // whatever an earlier fill left there. Out-of-range timers are clamped: a negative
                // value becomes 60, and anything above 255 becomes 255 (300 is sent as 255).
                if (timerValue < 0)
                {
                    timerValue = 60;
                }
                else if (timerValue > 255)
                {
                    timerValue = 255;
                }
                FenUSBDevice.Outputs.DataBuf[13] = (byte)timerValue;
            }

            // Fill byte 3 with the Enable Dual Delay Value 
            // Only the sign matters. Any positive delay is sent as 1, and zero or negative is sent
            // as 0.
            Byte15 = BtnStruct[x].DualDelayValue;
            if (Byte15 <= 0)
            {
                FenUSBDevice.Outputs.DataBuf[3] = 0;
            }
            else
            {
                FenUSBDevice.Outputs.DataBuf[3] = 1;
            }

            //initializes variables for calculating the decimal value from both binary arrays
            Result = 0;
            // Pow2 halves on each pass, so indices 0 to 7 of a group get weights 128, 64, 32, 16,
            // 8, 4, 2 and 1.
            Pow2 = 128;

            // fill byte 4 of the array with the correct Port value
            for (int i = 0; i <= 7; i++)
            {
                Result = Result + Pow2 *
                                      Conversions.ToDecimal(BtnStruct[x].APorts[i]);
                Pow2 = Pow2 / 2;
            }
            FenUSBDevice.Outputs.DataBuf[4] = Convert.ToByte(Math.Abs(Result));

            // fill byte 5 of the array with the correct Port value
            Pow2 = 128;
            Result = 0;
            for (int i = 8; i <= 15; i++)
            {
                Result = Result + Pow2 *
                                       Conversions.ToDecimal(BtnStruct[x].APorts[i]);
                Pow2 = Pow2 / 2;
            }
            FenUSBDevice.Outputs.DataBuf[5] = Convert.ToByte(Math.Abs(Result));

            // fill byte 6 of the array with the correct Port value
            Pow2 = 128;
            Result = 0;
            // Only ports 16 to 19 go into byte 6, with weights 128, 64, 32 and 16, so its low four
            // bits are always 0. For example, only APorts[19] set gives 16.
            for (int i = 16; i <= 19; i++)
            {
                Result = Result + Pow2 *
                                       Conversions.ToDecimal(BtnStruct[x].APorts[i]);
                Pow2 = Pow2 / 2;
            }
            FenUSBDevice.Outputs.DataBuf[6] = Convert.ToByte(Math.Abs(Result));

            //fill byte 7 of the array with the correct activate button value
            Pow2 = 128;
            Result = 0;
            for (int i = 0; i <= 7; i++)
            {
                Result = Result + Pow2 *
                                      Conversions.ToDecimal(BtnStruct[x].ABtns[i]);
                Pow2 = Pow2 / 2;
            }
            FenUSBDevice.Outputs.DataBuf[7] = Convert.ToByte(Math.Abs(Result));

            //fill byte 8 of the array with the correct activate button value
            Pow2 = 128;
            Result = 0;
            for (int i = 8; i <= 15; i++)
            {
                Result = Result + Pow2 *
                                       Conversions.ToDecimal(BtnStruct[x].ABtns[i]);
                Pow2 = Pow2 / 2;
            }
            FenUSBDevice.Outputs.DataBuf[8] = Convert.ToByte(Math.Abs(Result));

            // fill byte 9 of the array with the correct activate button vlaue
            Pow2 = 128;
            Result = 0;
            // Byte 9 carries only ABtns[16] and ABtns[17], as weights 128 and 64; its other six
            // bits stay 0.
            for (int i = 16; i <= 17; i++)
            {
                Result = Result + Pow2 *
                                        Conversions.ToDecimal(BtnStruct[x].ABtns[i]);
                Pow2 = Pow2 / 2;
            }
            FenUSBDevice.Outputs.DataBuf[9] = Convert.ToByte(Math.Abs(Result));

            //fill byte 10 of the array with the correct deactivated button value
            Pow2 = 128;
            Result = 0;
            for (int i = 0; i <= 7; i++)
            {
                Result = Result + Pow2 *
                                       Conversions.ToDecimal(BtnStruct[x].DBtns[i]);
                Pow2 = Pow2 / 2;
            }
            FenUSBDevice.Outputs.DataBuf[10] = Convert.ToByte(Math.Abs(Result));

            //fill byte 11 of the array with the correct deactivated button value
            Pow2 = 128;
            Result = 0;
            for (int i = 8; i <= 15; i++)
            {
                Result = Result + Pow2 *
                                       Conversions.ToDecimal(BtnStruct[x].DBtns[i]);
                Pow2 = Pow2 / 2;
            }
            FenUSBDevice.Outputs.DataBuf[11] = Convert.ToByte(Math.Abs(Result));

            //fill byte 12of the array with the correct deactivated button value
            Pow2 = 128;
            Result = 0;
            // As with byte 9, only DBtns[16] and DBtns[17] are packed, into the top two bits of
            // byte 12.
            for (int i = 16; i <= 17; i++)
            {
                Result = Result + Pow2 *
                                        Conversions.ToDecimal(BtnStruct[x].DBtns[i]);
                Pow2 = Pow2 / 2;
            }
            FenUSBDevice.Outputs.DataBuf[12] = Convert.ToByte(Math.Abs(Result));

            // fillbyte 14 with the correct wigwag value
            int ww = BtnStruct[x].WigWagValue;
            // Wigwag values outside 0 to 5 are sent as 0.
            if (ww < 0 | ww > 5)
            {
                ww = 0;
            }
            FenUSBDevice.Outputs.DataBuf[14] = (byte)ww;

            //fill byte 15, 16, and 17 with the correct Siren Values
            Byte15 = BtnStruct[x].SirenaudioValue;
            Byte16 = BtnStruct[x].Sirenspk1Value;
            Byte17 = BtnStruct[x].Sirenspk2Value;
            // Negative siren values are clamped to 0 first, so Byte15 is never negative when the
            // choice below runs.
            if (Byte15 <= 0)
                Byte15 = 0;
            if (Byte16 <= 0)
                Byte16 = 0;
            if (Byte17 <= 0)
                Byte17 = 0;

            // A nonzero audio value wins and forces both speaker bytes to 0. When audio is 0, each
            // speaker byte gets its value, or 0 when it is not positive.
            if (Byte15 > 0)
            {
                FenUSBDevice.Outputs.DataBuf[15] = (byte)Byte15;
                FenUSBDevice.Outputs.DataBuf[16] = 0;
                FenUSBDevice.Outputs.DataBuf[17] = 0;
            }
            else if (Byte15 == 0)
            {
                FenUSBDevice.Outputs.DataBuf[15] = 0;
                if (Byte16 > 0)
                {
                    FenUSBDevice.Outputs.DataBuf[16] = (byte)Byte16;
                }
                else
                {
                    FenUSBDevice.Outputs.DataBuf[16] = 0;
                }
                if (Byte17 > 0)
                {
                    FenUSBDevice.Outputs.DataBuf[17] = (byte)Byte17;
                }
                else
                {
                    FenUSBDevice.Outputs.DataBuf[17] = 0;
                }
            }

            // fill byte 18 of the array with the correct LightBar Options
            Pow2 = 128;
            Result = 0;
            for (int i = 0; i <= 7; i++)
            {
                Result = Result + Pow2 *
                                      Conversions.ToDecimal(BtnStruct[x].LightbarOptions[i]);
                Pow2 = Pow2 / 2;
            }
            FenUSBDevice.Outputs.DataBuf[18] = Convert.ToByte(Math.Abs(Result));

            //fill byte 19 of the array with the correct lightBar Options
            Pow2 = 128;
            Result = 0;
            for (int i = 8; i <= 15; i++)
            {
                Result = Result + Pow2 *
                                       Conversions.ToDecimal(BtnStruct[x].LightbarOptions[i]);
                Pow2 = Pow2 / 2;
            }
            FenUSBDevice.Outputs.DataBuf[19] = Convert.ToByte(Math.Abs(Result));

            //fill byte 20 of the array with the correct activate button value
            Pow2 = 128;
            Result = 0;
            for (int i = 16; i <= 23; i++)
            {
                Result = Result + Pow2 *
                                       Conversions.ToDecimal(BtnStruct[x].LightbarOptions[i]);
                Pow2 = Pow2 / 2;
            }
            FenUSBDevice.Outputs.DataBuf[20] = Convert.ToByte(Math.Abs(Result));

            //fill byte 21 of the array with the correct activate button value
            Pow2 = 128;
            Result = 0;
            // The last lightbar byte takes options 24 to 29 as weights 128 down to 4, so its two
            // low bits are always 0. ParseBtnData drops those same two bits when it reads them
            // back.
            for (int i = 24; i <= 29; i++)
            {
                Result = Result + Pow2 *
                                       Conversions.ToDecimal(BtnStruct[x].LightbarOptions[i]);
                Pow2 = Pow2 / 2;
            }
            FenUSBDevice.Outputs.DataBuf[21] = Convert.ToByte(Math.Abs(Result));
        }

        /// <summary>
        /// Rebuilds SaveBtnStruct from deviceArray rows 0 to 28, one row per button, using the
        /// column layout that SendBtn writes. Scalar fields come straight from columns 1 to 3 and
        /// 13 to 17. Each flag group is rebuilt by joining its bytes into an MSB-first string of
        /// binary digits and reading one flag per character. The method then installs the result as
        /// BtnStruct, shows currFilePath as the title and presses Btn01.
        /// </summary>
        private void ParseBtnData()
        {
            string binary1;
            string binary2;
            string binary3;
            string binary4;
            string binaryValue;
            byte tempValue;

            for (int i = 0; i <= 28; i++)
            {
                binary1 = "";
                binary2 = "";
                binary3 = "";
                binary4 = "";
                binaryValue = "";
                tempValue = 0;

                tempValue = deviceArray[i, 1];
                // The checked sbyte cast throws OverflowException for any stored byte above 127.
                // Such a value aborts the load, and the rows before it have already been written
                // into SaveBtnStruct.
                SaveBtnStruct[i].BtnID = checked((sbyte)tempValue);

                tempValue = 0;
                tempValue = deviceArray[i, 2];
                SaveBtnStruct[i].BtnActionType = checked((sbyte)tempValue);

                tempValue = 0;
                if ((-Conversions.ToInteger(tempValue == 2) | 3) != 0)
                {
                    tempValue = deviceArray[i, 13];
                    SaveBtnStruct[i].BtnActionTimerVal = tempValue;
                }
                tempValue = 0;
                tempValue = deviceArray[i, 3];
                // Same checked cast as BtnID: a dual delay byte above 127 throws instead of
                // wrapping to a negative value.
                SaveBtnStruct[i].DualDelayValue = checked((sbyte)tempValue);

                tempValue = 0;
                tempValue = deviceArray[i, 4];

                // Convert.ToString(value, 2) drops leading zeros, so PadLeft restores all eight
                // digits. Without it, a byte of 5 would give "101" and shift every later flag. The
                // first character is the 128 bit, which is the order SendBtn packs in.
                binary1 = System.Convert.ToString(deviceArray[i, 4], 2).PadLeft(8, '0');
                binary2 = System.Convert.ToString(deviceArray[i, 5], 2).PadLeft(8, '0');
                binary3 = System.Convert.ToString(deviceArray[i, 6], 2).PadLeft(8, '0');
                binaryValue = binary1 + binary2 + binary3;

                // Removing the last four digits leaves 20 flags, for APorts[0] to APorts[19]. The
                // removed digits are the low nibble of column 6, which SendBtn never sets. For
                // example, column 6 = 240 gives "11110000", leaving "1111" for APorts 16 to 19.
                binaryValue = (binaryValue.Remove(binaryValue.Length - 4, 4));

                for (int j = 0; j <= binaryValue.Length - 1; j++)
                {
                    SaveBtnStruct[i].APorts[j] = (Convert.ToString(binaryValue.ElementAt(j)) != "0");
                }
                tempValue = 0;
                tempValue = deviceArray[i, 4];

                binary1 = System.Convert.ToString(deviceArray[i, 7], 2).PadLeft(8, '0');
                binary2 = System.Convert.ToString(deviceArray[i, 8], 2).PadLeft(8, '0');
                binary3 = System.Convert.ToString(deviceArray[i, 9], 2).PadLeft(8, '0');

                binaryValue = binary1 + binary2 + binary3;

                // Dropping six digits leaves 18 flags, so the top two bits of column 9 become
                // ABtns[16] and ABtns[17].
                binaryValue = (binaryValue.Remove(binaryValue.Length - 6, 6));

                for (int j = 0; j <= binaryValue.Length - 1; j++)
                {
                    SaveBtnStruct[i].ABtns[j] = Convert.ToString(binaryValue.ElementAt(j)) != "0";
                }

                tempValue = 0;
                tempValue = deviceArray[i, 4];

                binary1 = System.Convert.ToString(deviceArray[i, 10], 2).PadLeft(8, '0');
                binary2 = System.Convert.ToString(deviceArray[i, 11], 2).PadLeft(8, '0');
                binary3 = System.Convert.ToString(deviceArray[i, 12], 2).PadLeft(8, '0');
                binaryValue = binary1 + binary2 + binary3;

                // The deactivate flags follow the same 18-flag layout, read from columns 10 to 12.
                binaryValue = (binaryValue.Remove(binaryValue.Length - 6, 6));

                for (int j = 0; j <= binaryValue.Length - 1; j++)
                {
                    SaveBtnStruct[i].DBtns[j] = Convert.ToString(binaryValue.ElementAt(j)) != "0";
                }
                tempValue = 0;
                tempValue = deviceArray[i, 14];

                // WigWagValue and the three siren values use the same checked sbyte cast, so any
                // stored byte above 127 throws.
                SaveBtnStruct[i].WigWagValue = checked((sbyte)tempValue);
                tempValue = 0;
                tempValue = deviceArray[i, 15];

                SaveBtnStruct[i].SirenaudioValue = checked((sbyte)tempValue);
                tempValue = 0;
                tempValue = deviceArray[i, 16];

                SaveBtnStruct[i].Sirenspk1Value = checked((sbyte)tempValue);
                tempValue = 0;
                tempValue = deviceArray[i, 17];

                SaveBtnStruct[i].Sirenspk2Value = checked((sbyte)tempValue);

                binary1 = System.Convert.ToString(deviceArray[i, 18], 2).PadLeft(8, '0');
                binary2 = System.Convert.ToString(deviceArray[i, 19], 2).PadLeft(8, '0');
                binary3 = System.Convert.ToString(deviceArray[i, 20], 2).PadLeft(8, '0');
                binary4 = System.Convert.ToString(deviceArray[i, 21], 2).PadLeft(8, '0');
                binaryValue = binary1 + binary2 + binary3 + binary4;

                // Remove with only a start index cuts from position 30 to the end. That keeps 30
                // of the 32 digits as LightbarOptions[0] to LightbarOptions[29].
                binaryValue = (binaryValue.Remove(binaryValue.Length - 2));

                for (int j = 0; j <= binaryValue.Length - 1; j++)
                {
                    SaveBtnStruct[i].LightbarOptions[j] = Convert.ToString(binaryValue.ElementAt(j)) != "0";
                }

            }
            BtnStruct = SaveBtnStruct;
            Text = currFilePath;
            // PerformClick raises Btn01's Click handler as if the user had pressed it.
            Btn01.PerformClick();

            StatusBar.Text = "Data successfully loaded";
        }

        private void AboutMitadorToolStripMenuItem_Click(System.Object sender, System.EventArgs e)
        {
            LandeVel.My.MyProject.Forms.AboutMitador.Show();
        }

        private void ViewSoftwareConfigurationGuideToolStripMenuItem_Click(System.Object sender, System.EventArgs e)
        {
            LandeVel.My.MyProject.Forms.MitadorGuide.Show();
        }
        /// <summary>
        /// Returns the form to an untitled state. Controls are disabled, button colours reset, the
        /// configuration is cleared, both record sets are reinitialised and the file path is
        /// dropped.
        /// </summary>
        private void reloadForm()
        {
            disableControls();
            ResetBtnColor();
            ClearCfg();
            InitializeBtnStruct();
            InitializeSaveBtnStruct();

            currFilePath = null;

            // ProgBtnArray is cleared for indices 0 to 29, which is thirty entries.
            for (int j = 0; j <= 29; j++)
            {
                ProgBtnArray[j] = false;
            }
            Text = "LandeVel-- Untitled File";

            // Entries 19 to 28 are set to action type 1 after InitializeBtnStruct has run. This
            // way a new form starts with these ten buttons in that mode, whatever the reset
            // assigned them.
            BtnStruct[19].BtnActionType = 1;
            BtnStruct[20].BtnActionType = 1;
            BtnStruct[21].BtnActionType = 1;
            BtnStruct[22].BtnActionType = 1;
            BtnStruct[23].BtnActionType = 1;
            BtnStruct[24].BtnActionType = 1;
            BtnStruct[25].BtnActionType = 1;
            BtnStruct[26].BtnActionType = 1;
            BtnStruct[27].BtnActionType = 1;
            BtnStruct[28].BtnActionType = 1;
        }
        /// <summary>
        /// Indexes 1..29 of PrgBtnsCol.
        /// </summary>
        private void ResetBtnColor()
        {
            // PrgBtnsCol is walked from 1, so element 0 keeps its colours. Each element must be a
            // Control, or the cast throws InvalidCastException.
            for (int i = 1; i <= 29; i++)
            {
                ((Control)PrgBtnsCol[i]).BackColor = Color.LightSkyBlue;
                ((Control)PrgBtnsCol[i]).ForeColor = Color.Black;
            }
        }

        private void NewToolStripButton_Click(System.Object sender, System.EventArgs e)
        {
            // Both answers end in reloadForm; Yes only adds a save first.
            if ((MessageBox.Show("Do you want to Save the current file?", "Save Current File", MessageBoxButtons.YesNo, MessageBoxIcon.Question) == DialogResult.Yes))
            {
                SaveFile();
                StatusBar.Text = "Ready";
                reloadForm();
            }
            else
            {
                StatusBar.Text = "Ready";
                reloadForm();
            }
            // Unlike the open and save handlers, this one enables downloadBtn without checking
            // connected.
            downloadBtn.Enabled = true;
        }

        private void OpenToolStripButton_Click(System.Object sender, System.EventArgs e)
        {
            if ((MessageBox.Show("Do you want to Save the current file?", "Save Current File", MessageBoxButtons.YesNo, MessageBoxIcon.Question) == System.Windows.Forms.DialogResult.Yes))
            {
                SaveFile();
                openFile();
            }
            else
            {
                openFile();
            }
            // downloadBtn is enabled only while connected is true; otherwise it is left as it was.
            if (connected == true)
            {
                downloadBtn.Enabled = true;
            }
        }

        private void SaveToolStripButton_Click(System.Object sender, System.EventArgs e)
        {
            SaveFile();
            if (connected == true)
            {
                downloadBtn.Enabled = true;
            }
        }

        private void ToolStripButton1_Click(System.Object sender, System.EventArgs e)
        {
            SendPrg();
        }

        private void HelpToolStripButton_Click(System.Object sender, System.EventArgs e)
        {
            LandeVel.My.MyProject.Forms.MitadorGuide.Show();
        }

        private void ToolStripButton2_Click(System.Object sender, System.EventArgs e)
        {
            LandeVel.My.MyProject.Forms.AboutMitador.Show();
        }

        /// <summary>
        /// Reads binary as base-2 digits from the right. The j-th character from the end, fetched
        /// with the 1-based VB Mid, is weighted 2^(j-1). Example: "101" gives 1×1 + 0×2 + 1×4 = 5.
        /// The total is shown in a message box before it is returned, and the string is not changed
        /// despite ref.
        /// </summary>
        public int ToDecimal(ref string binary)
    {
            int total = default;
            for (short j = 1; j <= checked(((short)Strings.Len(binary)));
                j = checked((short)(j + 1)))
            {
                total = checked((int)Math.Round(total + Conversions.ToDouble(Strings.Mid(binary, Strings.Len(binary) - j + 1, 1)) * Math.Pow(2, j - 1)));
            }
            MessageBox.Show(Conversions.ToString(total));

            return total;
        }

        
        /// <summary>
        /// Steps through packing BtnStruct[0].APorts[0..7], showing a message box after each bit,
        /// in the same order as SendBtn's byte 4. Each true bit adds -DivNum, and the final
        /// Math.Abs makes the total positive. For example, with only APorts[0] set the final value
        /// is 128.
        /// </summary>
        private void Button1_Click(System.Object sender, System.EventArgs e)
    {
            int total = 0;
            int DivNum = 128;
            MessageBox.Show("integer value: " + total);
            MessageBox.Show("DivNum value: " + DivNum);
            for (int i = 0; i <= 7; i++)
            {
                total = checked(total + DivNum * unchecked(-(BtnStruct[0].APorts[i] ? 1 : 0)));
                // DivNum goes 128, 64, ..., 1. After that, Math.Round(0.5) gives 0 under banker's
                // rounding, so the message after bit 7 shows 0.
                DivNum = checked((int)Math.Round(DivNum / 2.0));
                MessageBox.Show("Port value: " + BtnStruct[0].APorts[i]);
                MessageBox.Show("integer value: " + total);
                MessageBox.Show("DivNum value: " + DivNum);
            }
            total = Math.Abs(total);
            MessageBox.Show("Final integer Value: " + total);
        }

		private void ToolStripButton3_Click(System.Object sender, System.EventArgs e)
        {
        }

		private void Port1Text_TextChanged(System.Object sender, System.EventArgs e)
		{
		}

        /// <summary>
        /// Each tick only re-enables Timer2 and sets its Interval to 2 ms; the handler does no
        /// other work.
        /// </summary>
        private void Timer2_Tick(System.Object sender, System.EventArgs e)
		{
            Timer2.Enabled = true;

            Timer2.Interval = 2; //create a 2 millisecond Time interval Event
        }

        private void MainBtnGrpBox_Enter(System.Object sender, System.EventArgs e)
		{

		}

		/// <summary>
		/// Standard mode takes no timer value, so both timer inputs are disabled; momentary mode
		/// below does the same.
		/// </summary>
		private void StndrMode_CheckedChanged(object sender, EventArgs e)
		{
			TimerValueSec.Enabled = false;
			TimerValueMin.Enabled = false;
		}

		private void MntMode_CheckedChanged(object sender, EventArgs e)
		{
			TimerValueSec.Enabled = false;
			TimerValueMin.Enabled = false;
		}
		/// <summary>
		/// The seconds and minutes modes each enable only their own input and disable the other, so
		/// these handlers leave at most one timer input enabled.
		/// </summary>
		private void TimerMode_CheckedChanged(object sender, EventArgs e)
		{
			TimerValueSec.Enabled = true;
			TimerValueMin.Enabled = false;
		}


		private void TimerModeMin_CheckedChanged(object sender, EventArgs e)
		{
			TimerValueMin.Enabled = true;
			TimerValueSec.Enabled = false;
		}

		/// <summary>
		/// Writes a text report of button records 0 to 28 into Form2's DeviceStatusTex and sends
		/// nothing to the device. On each pass it shows and focuses Form2, then appends the ID,
		/// action type, wigwag, mode flag, and the packed port and button values.
		/// </summary>
		private void ToolStripButton3_Click_1(object sender, EventArgs e)
		{
			for (int i = 0; i <= 28; i++)
			{
				LandeVel.My.MyProject.Forms.Form2.Show();
				LandeVel.My.MyProject.Forms.Form2.DeviceStatusTex.AppendText("Sending Button " + i.ToString() + " to device....." + Environment.NewLine);
				LandeVel.My.MyProject.Forms.Form2.DeviceStatusTex.AppendText("Button ID: " + BtnStruct[i].BtnID.ToString() + Environment.NewLine);
				LandeVel.My.MyProject.Forms.Form2.Focus();

				// The "Device Value" lines print fixed labels, 1 to 4 for types 0 to 3, while byte
				// 2 in SendBtn carries the type itself, 0 to 3. A type outside 0 to 3 prints no
				// action line.
				if (BtnStruct[i].BtnActionType == 0) //standard mode
				{
					LandeVel.My.MyProject.Forms.Form2.DeviceStatusTex.AppendText("Button Action Type (Standard on/off): " + BtnStruct[i].BtnActionType.ToString() + Environment.NewLine);
					LandeVel.My.MyProject.Forms.Form2.DeviceStatusTex.AppendText("Button Action Type Device Value: 1" + Environment.NewLine);
				}
				else if (BtnStruct[i].BtnActionType == 1) //momentary Mode
				{
					LandeVel.My.MyProject.Forms.Form2.DeviceStatusTex.AppendText("Button Action Type (momentary true): " + BtnStruct[i].BtnActionType.ToString() + Environment.NewLine);
					LandeVel.My.MyProject.Forms.Form2.DeviceStatusTex.AppendText("Button Action Type Device Value: 2" + Environment.NewLine);
				}
				else if (BtnStruct[i].BtnActionType == 2 | BtnStruct[i].BtnActionType == 3) //timer seconds Mode
				{
					if (BtnStruct[i].BtnActionType == 2)
					{
						LandeVel.My.MyProject.Forms.Form2.DeviceStatusTex.AppendText("Timer (seconds): " + BtnStruct[i].BtnActionType.ToString() + Environment.NewLine);
						LandeVel.My.MyProject.Forms.Form2.DeviceStatusTex.AppendText("Timer Device Value: 3" + Environment.NewLine);
						LandeVel.My.MyProject.Forms.Form2.DeviceStatusTex.AppendText("Timer Value Device Value: " + BtnStruct[i].BtnActionTimerVal.ToString() + Environment.NewLine);


					}
					else if (BtnStruct[i].BtnActionType == 3) //mins mode
					{
						LandeVel.My.MyProject.Forms.Form2.DeviceStatusTex.AppendText("Timer (minutes): " + BtnStruct[i].BtnActionType.ToString() + Environment.NewLine);
						LandeVel.My.MyProject.Forms.Form2.DeviceStatusTex.AppendText("Timer Device Value: 4" + Environment.NewLine);
						LandeVel.My.MyProject.Forms.Form2.DeviceStatusTex.AppendText("Timer Value Device Value: " + BtnStruct[i].BtnActionTimerVal.ToString() + Environment.NewLine);
						
					}
				}

				// wigwag
				int ww = 0;
				// Wigwag 1 to 3 prints only the value, and 4 and 5 each add a fixed device value
				// line. 0 prints the none line, and any other value prints nothing.
				if (BtnStruct[i].WigWagValue == 1 | BtnStruct[i].WigWagValue == 2 | BtnStruct[i].WigWagValue == 3)
				{
					LandeVel.My.MyProject.Forms.Form2.DeviceStatusTex.AppendText("WigWag Value: " + BtnStruct[i].WigWagValue.ToString() + Environment.NewLine);
				}
				else if (BtnStruct[i].WigWagValue == 4)
				{
					LandeVel.My.MyProject.Forms.Form2.DeviceStatusTex.AppendText("WigWag Value (disable): " + BtnStruct[i].WigWagValue.ToString() + Environment.NewLine);
					LandeVel.My.MyProject.Forms.Form2.DeviceStatusTex.AppendText("WigWag Value Device value: 6" + Environment.NewLine);
				}
				else if (BtnStruct[i].WigWagValue == 5)
				{
					LandeVel.My.MyProject.Forms.Form2.DeviceStatusTex.AppendText("WigWag Value (highbeam): " + BtnStruct[i].WigWagValue.ToString() + Environment.NewLine);
					LandeVel.My.MyProject.Forms.Form2.DeviceStatusTex.AppendText("WigWag Value Device value: 7" + Environment.NewLine);
				}
				else if (BtnStruct[i].WigWagValue == 0)
				{
					LandeVel.My.MyProject.Forms.Form2.DeviceStatusTex.AppendText("WigWag Value (none): " + BtnStruct[i].WigWagValue.ToString() + Environment.NewLine);
					LandeVel.My.MyProject.Forms.Form2.DeviceStatusTex.AppendText("WigWag Value Device value: 0" + Environment.NewLine);
				}

				// Only IDs 27, 28 and 29 with their matching mode flag set print a mode line. Any
				// other button, or a false flag, falls through to the "NightMode: 0" line.
				if (BtnStruct[i].BtnID == 27 & NightMode == true)
				{

					LandeVel.My.MyProject.Forms.Form2.DeviceStatusTex.AppendText("NightMode: 253" + Environment.NewLine);
				}
				else if (BtnStruct[i].BtnID == 28 & DayMode == true)
				{

					LandeVel.My.MyProject.Forms.Form2.DeviceStatusTex.AppendText("dayMode: 252" + Environment.NewLine);
				}
				else if (BtnStruct[i].BtnID == 29 & IgnMode == true)
				{

					LandeVel.My.MyProject.Forms.Form2.DeviceStatusTex.AppendText("initionMode: 251" + Environment.NewLine);
				}
				else
				{

					LandeVel.My.MyProject.Forms.Form2.DeviceStatusTex.AppendText("NightMode: 0" + Environment.NewLine);

				}
				// ports
				decimal Result = 0;
				decimal Pow2 = 128;
				// These port loops run j downward, so the highest index in each group gets weight
				// 128. APorts[7] alone reads 128 here, while SendBtn packs APorts[0] as 128. The
				// four groups reach index 31, so APorts needs at least 32 entries for this report.
				for (int j = 7; j >= 0; j += -1)
				{
					Result = Result + Pow2 * Conversions.ToDecimal(BtnStruct[i].APorts[j]);
					Pow2 = Pow2 / 2;
				}
				LandeVel.My.MyProject.Forms.Form2.DeviceStatusTex.AppendText("activate ports (7-0): " + Math.Abs(Result).ToString() + Environment.NewLine);

				//port 2
				Pow2 = 128;
				Result = 0;
				for (int j = 15; j >= 8; j += -1)
				{
					Result = Result + Pow2 * Conversions.ToDecimal(BtnStruct[i].APorts[j]);
					Pow2 = Pow2 / 2;
				}
				LandeVel.My.MyProject.Forms.Form2.DeviceStatusTex.AppendText("activate ports (15-8): " + Math.Abs(Result).ToString() + Environment.NewLine);

				//port 3
				Pow2 = 128;
				Result = 0;
				for (int j = 23; j >= 16; j += -1)
				{
					Result = Result + Pow2 * Conversions.ToDecimal(BtnStruct[i].APorts[j]);
					Pow2 = Pow2 / 2;
				}
				LandeVel.My.MyProject.Forms.Form2.DeviceStatusTex.AppendText("activate ports (23-16): " + Math.Abs(Result).ToString() + Environment.NewLine);

				//port 4
				Pow2 = 128;
				Result = 0;
				for (int j = 31; j >= 24; j += -1)
				{
					Result = Result + Pow2 * Conversions.ToDecimal(BtnStruct[i].APorts[j]);
					Pow2 = Pow2 / 2;
				}
				LandeVel.My.MyProject.Forms.Form2.DeviceStatusTex.AppendText("activate ports (31-24): " + Math.Abs(Result).ToString() + Environment.NewLine);

				//activating buttons (8 at a time)
				//1-8
				Pow2 = 128;
				Result = 0;
				// The button groups run upward like SendBtn, so ABtns[0] has weight 128 and these
				// totals equal bytes 7 and 8.
				for (int j = 0; j <= 7; j++)
				{
					Result = Result + Pow2 * Conversions.ToDecimal(BtnStruct[i].ABtns[j]);
					Pow2 = Pow2 / 2;
				}
				LandeVel.My.MyProject.Forms.Form2.DeviceStatusTex.AppendText("activate buttons (0-7): " + Math.Abs(Result).ToString() + Environment.NewLine);

				//9-16
				Pow2 = 128;
				Result = 0;
				for (int j = 8; j <= 15; j++)
				{
					Result = Result + Pow2 * Conversions.ToDecimal(BtnStruct[i].ABtns[j]);
					Pow2 = Pow2 / 2;
				}

				LandeVel.My.MyProject.Forms.Form2.DeviceStatusTex.AppendText("activate buttons (8-15): " + Math.Abs(Result).ToString() + Environment.NewLine);

				//17-24
				Pow2 = 128;
				Result = 0;
				// Only ABtns[16] and ABtns[17] are in this group, read as 128 and 64, which gives
				// the same value as byte 9.
				for (int j = 16; j <= 17; j++)
				{
					Result = Result + Pow2 * Conversions.ToDecimal(BtnStruct[i].ABtns[j]);
					Pow2 = Pow2 / 2;
				}

				LandeVel.My.MyProject.Forms.Form2.DeviceStatusTex.AppendText("activate buttons (16-17): " + Math.Abs(Result).ToString() + Environment.NewLine);

				//deactivating buttons (8 at a time)
				//1-8
				Pow2 = 128;
				Result = 0;
				// The deactivate totals use the same upward order and equal bytes 10 and 11 of
				// SendBtn.
				for (int j = 0; j <= 7; j++)
				{
					Result = Result + Pow2 * Conversions.ToDecimal(BtnStruct[i].DBtns[j]);
					Pow2 = Pow2 / 2;
				}
				LandeVel.My.MyProject.Forms.Form2.DeviceStatusTex.AppendText("deactivate buttons (0-7): " + Math.Abs(Result).ToString() + Environment.NewLine);

				//9-16
				Pow2 = 128;
				Result = 0;
				for (int j = 8; j <= 15; j++)
				{
					Result = Result + Pow2 * Conversions.ToDecimal(BtnStruct[i].DBtns[j]);
					Pow2 = Pow2 / 2;
				}
				LandeVel.My.MyProject.Forms.Form2.DeviceStatusTex.AppendText("deactivate buttons (8-15): " + Math.Abs(Result).ToString() + Environment.NewLine);

				//17-24
				Pow2 = 128;
				// As in the activate line, this group uses weights 128 and 64, matching byte 12
				// in SendBtn.
				Result = 0;
				for (int j = 16; j <= 17; j++)
				{
					Result = Result + Pow2 * Conversions.ToDecimal(BtnStruct[i].DBtns[j]);
					Pow2 = Pow2 / 2;
				}
				LandeVel.My.MyProject.Forms.Form2.DeviceStatusTex.AppendText("deactivate buttons (16-17): " + Math.Abs(Result).ToString() + Environment.NewLine);
			}
		}
	}
}
