/*
 * Drives a configuration window for 29 programmable buttons. It gathers the window's check boxes
 * and option controls into ordered collections and turns controls on or off as the user picks a
 * button to configure. It can also reset the inputs, and it writes each button's stored settings
 * to an XML file. CreateBtnColl and CreateConfigColl fill the collections that DisableBtns,
 * EnableBtns and ClearCfg walk, so they have to run before those methods. The collection sizes (20
 * ports, 18 activation buttons, 18 deactivation buttons and 30 lightbar options) match the number
 * of characters SaveFile writes for each button's arrays.
 */
using System;
using System.IO;
using System.Text;
using System.Windows.Forms;
using System.Xml;
using System.Xml.Schema;

namespace LandeVel
{
    public partial class Form1 : Form
    {
        /// <summary>
        /// Calls Initialize on the 29 entries at indexes 0 to 28 and then numbers them, so entry k
        /// carries BtnID k+1: SaveBtnStruct[0] gets 1 and SaveBtnStruct[28] gets 29. The IDs are
        /// assigned after every Initialize call, so those calls cannot overwrite them. Only
        /// SaveBtnStruct is touched here, while SaveFile reads its IDs from BtnStruct.
        /// </summary>
        private void InitializeSaveBtnStruct()
        {
            // Init save Button structure, np all values are in default state
            SaveBtnStruct[0].Initialize();
            SaveBtnStruct[1].Initialize();
            SaveBtnStruct[2].Initialize();
            SaveBtnStruct[3].Initialize();
            SaveBtnStruct[4].Initialize();
            SaveBtnStruct[5].Initialize();
            SaveBtnStruct[6].Initialize();
            SaveBtnStruct[7].Initialize();
            SaveBtnStruct[8].Initialize();
            SaveBtnStruct[9].Initialize();
            SaveBtnStruct[10].Initialize();
            SaveBtnStruct[11].Initialize();
            SaveBtnStruct[12].Initialize();
            SaveBtnStruct[13].Initialize();
            SaveBtnStruct[14].Initialize();
            SaveBtnStruct[15].Initialize();
            SaveBtnStruct[16].Initialize();
            SaveBtnStruct[17].Initialize();
            SaveBtnStruct[18].Initialize();
            SaveBtnStruct[19].Initialize();
            SaveBtnStruct[20].Initialize();
            SaveBtnStruct[21].Initialize();
            SaveBtnStruct[22].Initialize();
            SaveBtnStruct[23].Initialize();
            SaveBtnStruct[24].Initialize();
            SaveBtnStruct[25].Initialize();
            SaveBtnStruct[26].Initialize();
            SaveBtnStruct[27].Initialize();
            SaveBtnStruct[28].Initialize();
            
            // Set ID of the button for Saved Button config structure
            for (int i = 1; i <= 29; i++)
                SaveBtnStruct[i - 1].BtnID = (sbyte)i;
            }

        /// <summary>
        /// Turns off every programming button except the one at position currBtn, so only the
        /// button being configured can be clicked. currBtn uses the loop's 1 to 29 numbering, so
        /// passing 5 leaves the entry at position 5 of PrgBtnsCol enabled. Any value outside 1 to
        /// 29, such as 0, disables all 29. Each entry is cast to Control, so the collection must
        /// hold controls.
        /// </summary>
        private void DisableBtns(int currBtn)
        {
            for (int i = 1; i <= 29; i++)  // Loop to disable all buttons except the current one
            {
                if (i != currBtn)
                        ((Control)PrgBtnsCol[i]).Enabled = false;
                }
        }

        /// <summary>
        /// Re-enables all 29 entries of PrgBtnsCol, including the one DisableBtns left on. Calling
        /// it after DisableBtns returns every programming button to the enabled state.
        /// </summary>
        private void EnableBtns()
        {
            for (int i = 1; i <= 29; i++)  // Activation Button loop to enable all buttons for new configuration
            {
                ((Control)PrgBtnsCol[i]).Enabled = true;
            }
        }
        /// <summary>
        /// Opens the option groups for editing. It differs from BtnEnableConfig in two places: it
        /// enables ActBtnGrpBox, and it disables and unchecks StndrMode. TimerValueSec and
        /// TimerValueMin are not touched, so they keep whatever enabled state they had before.
        /// </summary>
        private void InputEnableConfig()
        {
            // Enable all button configuration to allow input 
            //--------------------------
            sirenspk1_options.Enabled = true;
            sirenspk2_options.Enabled = true;
            sirenaudio_options.Enabled = true;
            WigWagOptions.Enabled = true;
            PortsGrpBox.Enabled = true;
            ActBtnGrpBox.Enabled = true;
            DBtnGrpBox.Enabled = true;
            // Unchecking as well as disabling matters: disabling alone would leave an earlier
            // check in place, and StndrMode would still read as checked.
            StndrMode.Enabled = false;
            StndrMode.Checked = false;
            MntMode.Enabled = true;
            TimerModeSec.Enabled = true;
            TimerModeMin.Enabled = true;
            dualDelayChkBox.Enabled = true;
            lightbarGrpBox.Enabled = true;
        }

        /// <summary>
        /// Sets the siren, wig-wag, port, deactivation, timer mode, dual delay and lightbar
        /// controls the same way InputEnableConfig does. It differs by keeping ActBtnGrpBox
        /// disabled and by enabling StndrMode without changing whether it is checked, so a check
        /// made earlier survives.
        /// </summary>
        private void BtnEnableConfig()
        {
            // Enable all buttons configuration to allow user to see all available configuration options 
            //--------------------------
            sirenspk1_options.Enabled = true;
            sirenspk2_options.Enabled = true;
            sirenaudio_options.Enabled = true;
            WigWagOptions.Enabled = true;
            PortsGrpBox.Enabled = true;
            // The activation button group is the one option group this view locks;
            // InputEnableConfig is the path that unlocks it.
            ActBtnGrpBox.Enabled = false;
            DBtnGrpBox.Enabled = true;
            StndrMode.Enabled = true;
            MntMode.Enabled = true;
            TimerModeSec.Enabled = true;
            TimerModeMin.Enabled = true;
            dualDelayChkBox.Enabled = true;
            lightbarGrpBox.Enabled = true;
        }

        /// <summary>
        /// Fills the option collections in a fixed order, each control stored under a string key.
        /// The order is 20 port check boxes, 20 port labels, 18 activation and 18 deactivation
        /// check boxes, 30 lightbar check boxes, and 11 button option controls. The trailing
        /// numbers give each entry's zero-based position within its collection.
        /// </summary>
        private void CreateConfigColl()
        {
            // Create a collection for all Port CheckBoxes
            APortsCol.Add(Port1ChkBox, "Port1");         // 0             
            APortsCol.Add(Port2ChkBox, "Port2");         // 1
            APortsCol.Add(Port3ChkBox, "Port3");         // 2
            APortsCol.Add(Port4ChkBox, "Port4");         // 3
            APortsCol.Add(Port5ChkBox, "Port5");         // 4  
            APortsCol.Add(Port6ChkBox, "Port6");         // 5
            APortsCol.Add(Port7ChkBox, "Port7");         // 6
            APortsCol.Add(Port8ChkBox, "Port8");         // 7
            APortsCol.Add(Port9ChkBox, "Port9");         // 8
            APortsCol.Add(Port10ChkBox, "Port10");       // 9  
            APortsCol.Add(Port11ChkBox, "Port11");       // 10
            APortsCol.Add(Port12ChkBox, "Port12");       // 11
            APortsCol.Add(Port13ChkBox, "Port13");       // 12
            APortsCol.Add(Port14ChkBox, "Port14");       // 13
            APortsCol.Add(Port15ChkBox, "Port15");       // 14
            APortsCol.Add(Port16ChkBox, "Port16");       // 15
            APortsCol.Add(Port17ChkBox, "Port17");       // 16
            APortsCol.Add(Port18ChkBox, "Port18");       // 17
            APortsCol.Add(Port19ChkBox, "Port19");       // 18
            APortsCol.Add(Port20ChkBox, "Port20");       // 19         

            // Create a collection for all Port labels
            PortsLabelCol.Add(Port1Text, "Port1Text");       // 0
            PortsLabelCol.Add(Port2Text, "Port2Text");       // 1
            PortsLabelCol.Add(Port3Text, "Port3Text");       // 2
            PortsLabelCol.Add(Port4Text, "Port4Text");       // 3
            PortsLabelCol.Add(Port5Text, "Port5Text");       // 4
            PortsLabelCol.Add(Port6Text, "Port6Text");       // 5
            PortsLabelCol.Add(Port7Text, "Port7Text");       // 6
            PortsLabelCol.Add(Port8Text, "Port8Text");       // 7
            PortsLabelCol.Add(Port9Text, "Port9Text");       // 8
            PortsLabelCol.Add(Port10Text, "Port10Text");     // 9
            PortsLabelCol.Add(Port11Text, "Port11Text");     // 10
            PortsLabelCol.Add(Port12Text, "Port12Text");     // 11
            PortsLabelCol.Add(Port13Text, "Port13Text");     // 12
            PortsLabelCol.Add(Port14Text, "Port14Text");     // 13
            PortsLabelCol.Add(Port15Text, "Port15Text");     // 14
            PortsLabelCol.Add(Port16Text, "Port16Text");     // 15
            PortsLabelCol.Add(Port17Text, "Port17Text");     // 16
            PortsLabelCol.Add(Port18Text, "Port18Text");     // 17
            PortsLabelCol.Add(Port19Text, "Port19Text");     // 18
            PortsLabelCol.Add(Port20Text, "Port20Text");     // 19

            // Create a collection for Button Activation
            ABtnsCol.Add(ABtn1ChkBox, "ABtn1");              // 0
            ABtnsCol.Add(ABtn2ChkBox, "ABtn2");              // 1
            ABtnsCol.Add(ABtn3ChkBox, "ABtn3");              // 2
            ABtnsCol.Add(ABtn4ChkBox, "ABtn4");              // 3
            ABtnsCol.Add(ABtn5ChkBox, "ABtn5");              // 4  
            ABtnsCol.Add(ABtn6ChkBox, "ABtn6");              // 5
            ABtnsCol.Add(ABtn7ChkBox, "ABtn7");              // 6
            ABtnsCol.Add(ABtn8ChkBox, "ABtn8");              // 7
            ABtnsCol.Add(ABtn9ChkBox, "ABtn9");              // 8            
            ABtnsCol.Add(ABtn10ChkBox, "ABtn10");            // 9
            ABtnsCol.Add(ABtn11ChkBox, "ABtn11");            // 10
            ABtnsCol.Add(ABtn12ChkBox, "ABtn12");            // 11
            ABtnsCol.Add(ABtn13ChkBox, "ABtn13");            // 12
            ABtnsCol.Add(ABtn14ChkBox, "ABtn14");            // 13
            ABtnsCol.Add(ABtn15ChkBox, "ABtn15");            // 14
            ABtnsCol.Add(ABtn16ChkBox, "ABtn16");            // 15
            ABtnsCol.Add(ABtn17ChkBox, "ABtn17");            // 16
            ABtnsCol.Add(ABtn18ChkBox, "ABtn18");            // 17

            // Create a collectionfor Button Deactivation
            DBtnCol.Add(DBtn01ChkBox, "DBtn1");              // 0
            DBtnCol.Add(DBtn02ChkBox, "DBtn2");              // 1
            DBtnCol.Add(DBtn03ChkBox, "DBtn3");              // 2
            DBtnCol.Add(DBtn04ChkBox, "DBtn4");              // 3
            DBtnCol.Add(DBtn05ChkBox, "DBtn5");              // 4  
            DBtnCol.Add(DBtn06ChkBox, "DBtn6");              // 5
            DBtnCol.Add(DBtn07ChkBox, "DBtn7");              // 6
            DBtnCol.Add(DBtn08ChkBox, "DBtn8");              // 7
            DBtnCol.Add(DBtn09ChkBox, "DBtn9");              // 8            
            DBtnCol.Add(DBtn10ChkBox, "DBtn10");             // 9
            DBtnCol.Add(DBtn11ChkBox, "DBtn11");             // 10
            DBtnCol.Add(DBtn12ChkBox, "DBtn12");             // 11
            DBtnCol.Add(DBtn13ChkBox, "DBtn13");             // 12
            DBtnCol.Add(DBtn14ChkBox, "DBtn14");             // 13
            DBtnCol.Add(DBtn15ChkBox, "DBtn15");             // 14
            DBtnCol.Add(DBtn16ChkBox, "DBtn16");             // 15
            DBtnCol.Add(DBtn17ChkBox, "DBtn17");             // 16
            DBtnCol.Add(DBtn18ChkBox, "DBtn18");             // 17

            // Create a collection for Lightbar
            lightbarCol.Add(litebar01chkbox, "lightbar1");              // 0
            lightbarCol.Add(litebar02ChkBox, "lightbar2");              // 1
            lightbarCol.Add(litebar03ChkBox, "lightbar3");              // 2
            lightbarCol.Add(litebar04ChkBox, "lightbar4");              // 3
            lightbarCol.Add(litebar05ChkBox, "lightbar5");              // 4  
            lightbarCol.Add(litebar06ChkBox, "lightbar6");              // 5
            lightbarCol.Add(litebar07ChkBox, "lightbar7");              // 6
            lightbarCol.Add(litebar08ChkBox, "lightbar8");              // 7
            lightbarCol.Add(litebar09ChkBox, "lightbar9");              // 8            
            lightbarCol.Add(litebar10ChkBox, "lightbar10");             // 9
            lightbarCol.Add(litebar11ChkBox, "lightbar11");             // 10
            lightbarCol.Add(litebar12ChkBox, "lightbar12");             // 11
            lightbarCol.Add(litebar13ChkBox, "lightbar13");             // 12
            lightbarCol.Add(litebar14ChkBox, "lightbar14");             // 13
            lightbarCol.Add(litebar15ChkBox, "lightbar15");             // 14
            lightbarCol.Add(litebar16ChkBox, "lightbar16");             // 15
            lightbarCol.Add(litebar17ChkBox, "lightbar17");             // 16
            lightbarCol.Add(litebar18ChkBox, "lightbar18");             // 17
            lightbarCol.Add(litebar19ChkBox, "lightbar19");             // 18
            lightbarCol.Add(litebar20ChkBox, "lightbar20");             // 19
            lightbarCol.Add(litebar21ChkBox, "lightbar21");             // 20
            lightbarCol.Add(litebar22ChkBox, "lightbar22");             // 21
            lightbarCol.Add(litebar23ChkBox, "lightbar23");             // 22
            lightbarCol.Add(litebar24ChkBox, "lightbar24");             // 23
            lightbarCol.Add(litebar25ChkBox, "lightbar25");             // 24
            lightbarCol.Add(litebar26ChkBox, "lightbar26");             // 25
            lightbarCol.Add(litebar27ChkBox, "lightbar27");             // 26
            lightbarCol.Add(litebar28ChkBox, "lightbar28");             // 27
            lightbarCol.Add(litebar29ChkBox, "lightbar29");             // 28
            lightbarCol.Add(litebar30ChkBox, "lightbar30");             // 29


            // Create a collection for Button Options
            BtnCfgCol.Add(StndrMode, "Stander");         
            BtnCfgCol.Add(MntMode, "Moment");             
            BtnCfgCol.Add(TimerModeSec, "TimerModeSec");   
            BtnCfgCol.Add(TimerModeMin, "TimerModeMin");  
            BtnCfgCol.Add(TimerValueSec, "TimerValueSec");
            BtnCfgCol.Add(TimerValueMin, "TimerValueMin"); 
            BtnCfgCol.Add(sirenspk1_options, "SirenSpk1");       
            BtnCfgCol.Add(sirenspk2_options, "SirenSpk2");      
            BtnCfgCol.Add(sirenaudio_options, "SirenAudio");     
            BtnCfgCol.Add(dualDelayChkBox, "dualdelay");
            BtnCfgCol.Add(WigWagOptions, "WigWagOptions");
        }

        /// <summary>
        /// Registers Btn01 to Btn29 in order under the keys Btn1 to Btn29. DisableBtns and
        /// EnableBtns reach these buttons by positions 1 to 29, so the order here decides which
        /// button a given currBtn refers to.
        /// </summary>
        private void CreateBtnColl()
        {
            // Create a collection for Programing Control buttons
            PrgBtnsCol.Add(Btn01, "Btn1");     // 0             
            PrgBtnsCol.Add(Btn02, "Btn2");     // 1
            PrgBtnsCol.Add(Btn03, "Btn3");     // 2
            PrgBtnsCol.Add(Btn04, "Btn4");     // 3
            PrgBtnsCol.Add(Btn05, "Btn5");     // 4  
            PrgBtnsCol.Add(Btn06, "Btn6");     // 5
            PrgBtnsCol.Add(Btn07, "Btn7");     // 6
            PrgBtnsCol.Add(Btn08, "Btn8");     // 7
            PrgBtnsCol.Add(Btn09, "Btn9");     // 8
            PrgBtnsCol.Add(Btn10, "Btn10");    // 9  
            PrgBtnsCol.Add(Btn11, "Btn11");    // 10
            PrgBtnsCol.Add(Btn12, "Btn12");    // 11
            PrgBtnsCol.Add(Btn13, "Btn13");    // 12
            PrgBtnsCol.Add(Btn14, "Btn14");    // 13
            PrgBtnsCol.Add(Btn15, "Btn15");    // 14
            PrgBtnsCol.Add(Btn16, "Btn16");    // 15
            PrgBtnsCol.Add(Btn17, "Btn17");    // 16
            PrgBtnsCol.Add(Btn18, "Btn18");    // 17
            PrgBtnsCol.Add(Btn19, "Btn19");    // 18
            PrgBtnsCol.Add(Btn20, "Btn20");    // 19  
            PrgBtnsCol.Add(Btn21, "Btn21");    // 20
            PrgBtnsCol.Add(Btn22, "Btn22");    // 21
            PrgBtnsCol.Add(Btn23, "Btn23");    // 22
            PrgBtnsCol.Add(Btn24, "Btn24");    // 23
            PrgBtnsCol.Add(Btn25, "Btn25");    // 24
            PrgBtnsCol.Add(Btn26, "Btn26");    // 25
            PrgBtnsCol.Add(Btn27, "Btn27");    // 26
            PrgBtnsCol.Add(Btn28, "Btn28");    // 27
            PrgBtnsCol.Add(Btn29, "Btn29");    // 28
        }

        /// <summary>
        /// Delegates to ClearCfg, so other code can run the same reset without going through a
        /// click event.
        /// </summary>
        private void ClearBtn_Click(object sender, EventArgs e)
        {
            ClearCfg();
        }

        /// <summary>
        /// Resets the window's inputs. Every check box in the port, activation, deactivation and
        /// lightbar collections is unchecked, then the mixed option controls are reset by type.
        /// Only controls change here: BtnStruct, SaveBtnStruct, the mode flags and the labels in
        /// PortsLabelCol are left as they were.
        /// </summary>
        private void ClearCfg()
        {
            // Clear all input/output in window. State before device is connected
            //---------------------------------------------------------
            foreach (Control temp in APortsCol)      // Clear Port Layout checkboxes
            {
                ((CheckBox)temp).Checked = false;
            }
            // Each of these loops casts straight to CheckBox, so any other control type in these
            // collections would throw InvalidCastException.
            foreach (Control temp in ABtnsCol)       // Clear Action Button checkboxes
            {
                ((CheckBox)temp).Checked = false;
            }
            foreach (Control temp in DBtnCol)        // Clear Deactivation Button checkboxes
            {
                ((CheckBox)temp).Checked = false;
            }
            foreach (Control temp in lightbarCol)       // Clear lightbar Options checkboxes
            {
                ((CheckBox)temp).Checked = false;
            }
            // Entries of any other type, such as a label or group box, are skipped and keep their
            // current state.
            foreach (Control temp in BtnCfgCol)
            {
                // For a list box, ClearSelected drops any selection before SelectedIndex 0 picks
                // the first item, so the list ends with only its first entry chosen. The list must
                // hold at least one item, because index 0 on an empty list box throws
                // ArgumentOutOfRangeException.
                if (temp is CheckBox == true)
                    ((CheckBox)temp).Checked =false;
                else if (temp is TextBox == true)
                    ((TextBox)temp).Clear();
                else if (temp is ListBox == true)
                {
                    ((ListBox)temp).ClearSelected();
                    ((ListBox)temp).SelectedIndex = 0;
                }
            }
        } // Clear Config

        /// <summary>
        /// Menu handler that hands the work to SaveFile, which chooses between overwriting the
        /// current path and going through SaveFileAs.
        /// </summary>
        private void SaveToolStripMenuItem_Click(object sender, EventArgs e)
        {      
            SaveFile();
        }

        /// <summary>
        /// Close raises the form's closing events before the window goes away.
        /// </summary>
        private void ExitToolStripMenuItem_Click(object sender, EventArgs e)
        {
            //This statement exits the application.
            Close();
        } // Exit

        /// <summary>
        /// Saves the configuration as XML. saveBtnConfig(myBtn) runs first whichever branch
        /// follows. With no current path the save goes to SaveFileAs; otherwise the file at
        /// currFilePath is overwritten in place. The document has a CtrlConfig root holding five
        /// mode flags, each written as 1 or 0, then one Button element for each of BtnStruct[0] to
        /// BtnStruct[28]. Each Button holds its ID, four strings of 0 and 1 characters, and seven
        /// single values. A failure shows the exception message instead of the success box.
        /// </summary>
        private void SaveFile()
        {
            saveBtnConfig(myBtn);
            // Only a null path sends the save through SaveFileAs.
            if (currFilePath == null)
            {
                // The download button is enabled only on this branch and only while connected; the
                // overwrite branch leaves it as it is.
                SaveFileAs();
                if (connected)
                    downloadBtn.Enabled = true;
            }
            else
            {
                int i;
                SaveFileDialog sfd;
                bool temp;
                sfd = new SaveFileDialog();
                i = 0;
                sfd.FileName = currFilePath;
                currFilePath = sfd.FileName;
                // The status text is set before writing, and nothing later in this method changes
                // it, whether the save succeeds or fails.
                StatusBar.Text = "Saving file...";
                XmlTextWriter textWriter = null;
                try
                {
                    // Constructing the writer creates or truncates the file at once, so a failure
                    // later in the try leaves a file holding only part of the document.
                    textWriter = new XmlTextWriter(currFilePath, System.Text.Encoding.UTF8);
                    // Passing true marks the XML declaration as standalone.
                    textWriter.WriteStartDocument(true);
                    textWriter.Formatting = Formatting.Indented;
                    textWriter.Indentation = 2;
                    textWriter.WriteStartElement("CtrlConfig");
                    // Each mode flag becomes a one-character element; for example, FlashMode true
                    // gives a FlashMode element containing 1. The else-if on false covers the only
                    // other bool value, so no mode element is left empty.
                    textWriter.WriteStartElement("FlashMode");
                    temp = FlashMode;
                    if (temp == true)
                        textWriter.WriteString(Convert.ToString(1));
                    else if (temp == false)
                        textWriter.WriteString(Convert.ToString(0));
                    textWriter.WriteEndElement();
                    textWriter.WriteStartElement("StandbyMode");
                    temp = StandbyMode;
                    if (temp == true)
                        textWriter.WriteString(Convert.ToString(1));
                    else if (temp == false)
                        textWriter.WriteString(Convert.ToString(0));
                    textWriter.WriteEndElement();
                    textWriter.WriteStartElement("NightMode");
                    temp = NightMode;
                    if (temp == true)
                        textWriter.WriteString(Convert.ToString(1));
                    else if (temp == false)
                        textWriter.WriteString(Convert.ToString(0));
                    textWriter.WriteEndElement();
                    textWriter.WriteStartElement("IgnitionMode");
                    temp = IgnMode;
                    if (temp == true)
                        textWriter.WriteString(Convert.ToString(1));
                    else if (temp == false)
                        textWriter.WriteString(Convert.ToString(0));
                    textWriter.WriteEndElement();
                    textWriter.WriteStartElement("DayMode");
                    temp = DayMode;
                    if (temp == true)
                        textWriter.WriteString(Convert.ToString(1));
                    else if (temp == false)
                        textWriter.WriteString(Convert.ToString(0));
                    textWriter.WriteEndElement(); // Close Mode
                    // Indexes 0 to 28 give one Button element per programmable button, read from
                    // BtnStruct rather than SaveBtnStruct, so BtnStruct needs at least 29 entries.
                    for (i = 0; i <= 28; i++) // Write Buttons to element structure
                    {
                        textWriter.WriteStartElement("Button");

                        textWriter.WriteStartElement("ButtonID");
                        // The ID comes from the stored BtnID, not from the loop index, so the file
                        // carries whatever ID each entry holds.
                        textWriter.WriteString(Convert.ToString(BtnStruct[i].BtnID));
                        textWriter.WriteEndElement();

                        textWriter.WriteStartElement("ActivatePorts");
                        // All 20 port states go into one text node, character j-1 for port j. With
                        // ports 1 and 3 set, the element holds 10100000000000000000. Successive
                        // WriteString calls append to the same node, so no separators appear.
                        for (int j = 1; j <= 20; j++)
                        {
                            // APorts must have at least 20 elements; a shorter array throws
                            // IndexOutOfRangeException, which the catch reports as a failed save.
                            temp = BtnStruct[i].APorts[j - 1];
                            if (temp == true)
                                textWriter.WriteString(Convert.ToString(1));
                            else
                                textWriter.WriteString(Convert.ToString(0));
                        }
                        textWriter.WriteEndElement();
                        textWriter.WriteStartElement("ActivateButtons");
                        // The same one-character-per-flag layout, with 18 characters, one per
                        // activation button; ABtns needs at least 18 elements.
                        for (int j = 1; j <= 18; j++)
                        {
                            temp = BtnStruct[i].ABtns[j - 1];
                            if (temp == true)
                                textWriter.WriteString(Convert.ToString(1));
                            else
                                textWriter.WriteString(Convert.ToString(0));
                        }
                        textWriter.WriteEndElement();
                        textWriter.WriteStartElement("DeActivateButtons");
                        // 18 characters again, one per deactivation button, read from DBtns.
                        for (int j = 1; j <= 18; j++)
                        {
                            temp = BtnStruct[i].DBtns[j - 1];
                            if (temp == true)
                                textWriter.WriteString(Convert.ToString(1));
                            else
                                textWriter.WriteString(Convert.ToString(0));
                        }
                        textWriter.WriteEndElement();

                        textWriter.WriteStartElement("LightBarOptions");
                        // 30 characters, one per lightbar option, matching the 30 check boxes
                        // placed in lightbarCol.
                        for (int j = 1; j <= 30; j++)
                        {
                            temp = BtnStruct[i].LightbarOptions[j - 1];
                            if (temp == true)
                                textWriter.WriteString(Convert.ToString(1));
                            else
                                textWriter.WriteString(Convert.ToString(0));
                        }
                        textWriter.WriteEndElement();

                        // The speaker, siren audio, dual delay, action type, timer and wig-wag
                        // values follow, each as its own single text element, always in this
                        // order.
                        textWriter.WriteStartElement("Speaker1Value");
                        textWriter.WriteString(Convert.ToString(BtnStruct[i].Sirenspk1Value));
                        textWriter.WriteEndElement();
                        textWriter.WriteStartElement("Speaker2Value");
                        textWriter.WriteString(Convert.ToString(BtnStruct[i].Sirenspk2Value));
                        textWriter.WriteEndElement();
                        textWriter.WriteStartElement("SirenAudioValue");
                        textWriter.WriteString(Convert.ToString(BtnStruct[i].SirenaudioValue));
                        textWriter.WriteEndElement();
                        textWriter.WriteStartElement("DualDelayValue");
                        textWriter.WriteString(Convert.ToString(BtnStruct[i].DualDelayValue));
                        textWriter.WriteEndElement();
                        textWriter.WriteStartElement("ActionButtonType");
                        textWriter.WriteString(Convert.ToString(BtnStruct[i].BtnActionType));
                        textWriter.WriteEndElement();
                        textWriter.WriteStartElement("TimerValue");
                        textWriter.WriteString(Convert.ToString(BtnStruct[i].BtnActionTimerVal));
                        textWriter.WriteEndElement();
                        textWriter.WriteStartElement("WigWagOptions");
                        textWriter.WriteString(Convert.ToString(BtnStruct[i].WigWagValue));
                        textWriter.WriteEndElement();
                        // Closing Button after its twelve child elements keeps each button's
                        // fields grouped under one element.
                        textWriter.WriteEndElement(); // Close Button                  
                    }
                    textWriter.WriteEndElement(); // Close CtrlConfig

                    // WriteEndDocument closes anything still open. Flush then pushes the buffered
                    // output to the file before Close releases it, so the success message appears
                    // only after the data is written.
                    textWriter.WriteEndDocument();
                    textWriter.Flush();
                    textWriter.Close();
                    MessageBox.Show("Data Saved Successfully");
                }
                catch (Exception ex)
                {
                    // The exception is reported to the user and then swallowed, so the caller cannot
                    // tell that saving failed.
                    MessageBox.Show(ex.Message, "Save File Failed", MessageBoxButtons.OK, MessageBoxIcon.Hand);
                    // The null check covers a failure inside the XmlTextWriter constructor, when
                    // there is no writer to close; otherwise closing releases the file handle.
                    if (textWriter != null)
                        textWriter.Close();
                }
            }
        }

    }
}
