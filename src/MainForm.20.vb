Option Strict On

Imports System.ComponentModel
Imports System.Runtime.InteropServices
Imports System.Threading
Imports System.IO
Imports System.Media


Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the FT2KMenu reference table in place with literal text for each setup menu item and
    ''' each front-panel command. Only indexes 1 to 147 and 160 to 232 are written. Index 0 and
    ''' indexes 148 to 159 keep whatever they held before the call. FT2KMenu must accept index 232,
    ''' and every index touched must already hold an element: if the element type is a reference
    ''' type, a Nothing entry throws NullReferenceException at its first field assignment. Every
    ''' value is a constant, so calling this again rewrites the same text.
    ''' </summary>
    Public Sub LoadFt2kMenu()
        ' For indexes 1 to 147 the index is the radio's own menu number, which is why descriptions
        ' point at other rows by number: row 13 refers to item 012, row 117 to item 116, and row
        ' 123 to items 124 and 125. Moving or renumbering a row breaks those references. Rows of
        ' one Type form a single unbroken run: AGC is 1 to 6, DISPLAY is 7 to 14, and so on up to
        ' TX GENERAL at 141 to 147. A new row belongs inside the run of its Type.
        FT2KMenu(1).Type = "AGC"
        ' Within AGC the rows alternate. Indexes 1, 3 and 5 hold the delay for FAST, MID and SLOW,
        ' and the even index right after each holds the matching hold time. A caller that wants
        ' both values for one AGC speed can read indexes 2k-1 and 2k, for example 3 and 4 for MID.
        FT2KMenu(1).MenuItem = "Fast delay"
        ' Description is the text shown to the user for a row. A row written as one literal, like
        ' this one, has no line breaks. Rows that need separate lines build the string from pieces
        ' instead.
        FT2KMenu(1).Description = "Sets the delay time for the AGC FAST mode of the Main band VFO-A receiver"
        ' Delay rows start at 20 and hold rows start at 0, and both step by 20 ms. Every valid
        ' value is therefore a multiple of 20: the 300 ms preset is fifteen steps of 20.
        FT2KMenu(1).AvailableValue = "20 ~ 4000 msec (20 msec/step)"
        ' FactoryPreset keeps its unit as free text, "ms" here while AvailableValue spells "msec",
        ' so the two strings are never equal as text. Reading the number with Val gives 300 for
        ' "300 ms", because Val stops at the first character that cannot belong to a number.
        FT2KMenu(1).FactoryPreset = "300 ms"
        ' Menu CatCmd values are the menu number as a three-character string, "001" rather than
        ' "1", matching the three-digit numbers the descriptions use.
        FT2KMenu(1).CatCmd = "001"
        ' The width of 4 matches the four digits of the largest value in the range, 4000 ms.
        FT2KMenu(1).CatP2Len = 4


        ' Every row, menu or panel, assigns all seven fields, Type, MenuItem, Description,
        ' AvailableValue, FactoryPreset, CatCmd and CatP2Len. A reader can therefore take any
        ' written index on its own without relying on what a neighbouring row set.
        FT2KMenu(2).Type = "AGC"
        FT2KMenu(2).MenuItem = "Fast hold"
        FT2KMenu(2).Description = "Sets the hang time of the AGC peak voltage for the AGC FAST mode of the Main band VFO-A receiver"
        ' The hold range tops out at 2000, half of the delay range, but that is still four digits,
        ' so the width stays 4 as in the delay rows. Its bottom value, 0, is also the preset,
        ' which is zero steps of 20.
        FT2KMenu(2).AvailableValue = "0 ~ 2000 msec (20 msec/step)"
        FT2KMenu(2).FactoryPreset = "0 ms"
        FT2KMenu(2).CatCmd = "002"
        FT2KMenu(2).CatP2Len = 4
        FT2KMenu(3).Type = "AGC"
        FT2KMenu(3).MenuItem = "Mid delay"
        FT2KMenu(3).Description = "Sets the delay time for the AGC MID mode of the Main band VFO-A receiver"
        FT2KMenu(3).AvailableValue = "20 ~ 4000 msec (20 msec/step)"
        ' The MID preset of 700 ms is 35 steps of 20 and lies between the same 20 and 4000 limits
        ' as row 1. FAST and SLOW both preset 300.
        FT2KMenu(3).FactoryPreset = "700 ms"
        FT2KMenu(3).CatCmd = "003"
        FT2KMenu(3).CatP2Len = 4


        ' Rows 4 and 6 copy row 2 except for MenuItem, Description and CatCmd. A change to the
        ' hold range, width or preset therefore has to be made in all three hold rows.
        FT2KMenu(4).Type = "AGC"
        FT2KMenu(4).MenuItem = "Mid hold"
        FT2KMenu(4).Description = "Sets the hang time of the AGC peak voltage for the AGC MID mode of the Main band VFO-A receiver"
        FT2KMenu(4).AvailableValue = "0 ~ 2000 msec (20 msec/step)"
        FT2KMenu(4).FactoryPreset = "0 ms"
        FT2KMenu(4).CatCmd = "004"
        FT2KMenu(4).CatP2Len = 4

        ' Row 5 uses the same range, width and preset as row 1. Only the speed named in MenuItem
        ' and Description, and the CatCmd, differ.
        FT2KMenu(5).Type = "AGC"
        FT2KMenu(5).MenuItem = "Slow delay"
        FT2KMenu(5).Description = "Sets the delay time for the AGC SLOW mode of the Main band VFO-A receiver"
        FT2KMenu(5).AvailableValue = "20 ~ 4000 msec (20 msec/step)"
        FT2KMenu(5).FactoryPreset = "300 ms"
        FT2KMenu(5).CatCmd = "005"
        FT2KMenu(5).CatP2Len = 4


        FT2KMenu(6).Type = "AGC"
        FT2KMenu(6).MenuItem = "Slow hold"
        FT2KMenu(6).Description = "Sets the hang time of the AGC peak voltage for the AGC SLOW mode of the Main band VFO-A receiver"
        FT2KMenu(6).AvailableValue = "0 ~ 2000 msec (20 msec/step)"
        FT2KMenu(6).FactoryPreset = "0 ms"
        FT2KMenu(6).CatCmd = "006"
        FT2KMenu(6).CatP2Len = 4

        ' Option rows list their choices in AvailableValue as one comma-separated string. Here
        ' FactoryPreset is word for word the first entry, so splitting on "," and trimming each
        ' part finds "Cool Blue" at position 0 of five names.
        FT2KMenu(7).Type = "DISPLAY"
        FT2KMenu(7).MenuItem = "Display color"
        FT2KMenu(7).Description = "Selects the Display color when the optional Data Management Unit DMU-2000 is connected"
        FT2KMenu(7).AvailableValue = "Cool Blue, Contrast Blue, Flash White, Cont umber, Umber"
        FT2KMenu(7).FactoryPreset = "Cool Blue"
        FT2KMenu(7).CatCmd = "007"
        FT2KMenu(7).CatP2Len = 1


        ' Rows 8 and 9 are a pair of dimmer levels, one for the meter and one for the frequency
        ' display. Both take a number rather than a named choice.
        FT2KMenu(8).Type = "DISPLAY"
        FT2KMenu(8).MenuItem = "Meter Dimmer"
        FT2KMenu(8).Description = "Setting of the meter brightness level when DIM is selected"
        FT2KMenu(8).AvailableValue = "0 ~ 15"
        FT2KMenu(8).FactoryPreset = "4"
        FT2KMenu(8).CatCmd = "008"
        ' The width of 2 matches the two digits of 15, the top of the range.
        FT2KMenu(8).CatP2Len = 2


        FT2KMenu(9).Type = "DISPLAY"
        FT2KMenu(9).MenuItem = "Display Dimmer"
        FT2KMenu(9).Description = "Setting of the frequency display brightness level when DIM is selected"
        ' The range uses the same " ~ " separator as the other numeric rows. Splitting on "~" and
        ' trimming gives the endpoints 0 and 7.
        FT2KMenu(9).AvailableValue = "0 ~ 7"
        FT2KMenu(9).FactoryPreset = "8"
        FT2KMenu(9).CatCmd = "009"
        FT2KMenu(9).CatP2Len = 2

        FT2KMenu(10).Type = "DISPLAY"
        FT2KMenu(10).MenuItem = "Tuning offset indicator"
        ' The parts are joined with vbCrLf so that each option label starts on its own line.
        ' Joining them with a plain space would run all the labels into one line of text.
        FT2KMenu(10).Description = "Selects one of three parameters to be viewed on the Tuning Offset Indicator." & vbCrLf _
        & "CLAR: displays relative clarifier offset" & vbCrLf _
        & "C-tu: displays relative tuning offset between the incoming signal and transmitted frequency" & vbCrLf _
        & "u-tn: displays the peak position of the VRF or uTUNE filter"
        ' Splitting this list on "," gives only two entries, "CLAR" and "C-tn/u-tn", because the
        ' slash keeps two labels inside one entry. Code that counts choices by commas sees 2 here.
        FT2KMenu(10).AvailableValue = "CLAR, C-tn/u-tn"
        FT2KMenu(10).FactoryPreset = "CLAR"
        FT2KMenu(10).CatCmd = "010"
        FT2KMenu(10).CatP2Len = 1


        FT2KMenu(11).Type = "DISPLAY"
        FT2KMenu(11).MenuItem = "S-Meter peak hold"
        FT2KMenu(11).Description = "Selects the peak hold time of the Sub VFO-B receiver's S-meter"
        ' The entries have spaces before the commas, and only the last one carries the unit. A
        ' split on "," followed by Trim gives "OFF", "0.5", "1.0" and "2.0 sec", and the preset
        ' "OFF" equals the first of these.
        FT2KMenu(11).AvailableValue = "OFF, 0.5 , 1.0 , 2.0 sec"
        FT2KMenu(11).FactoryPreset = "OFF"
        FT2KMenu(11).CatCmd = "011"
        FT2KMenu(11).CatP2Len = 1

        FT2KMenu(12).Type = "DISPLAY"
        ' Rows 12 and 13 work together. Row 12 picks one of four starting angles, and row 13 trims
        ' the needle against whichever angle row 12 holds.
        FT2KMenu(12).MenuItem = "Rotator starting point"
        FT2KMenu(12).Description = "Selects the starting point of your rotator controller's indicator needle"
        ' The degree sign, like the en dashes and curly apostrophes in other rows, is non-ASCII.
        ' The source file must stay in an encoding that keeps these characters, or the strings
        ' change on the next build.
        FT2KMenu(12).AvailableValue = "0°, 90°, 180°, 270°"
        FT2KMenu(12).FactoryPreset = "0°"
        FT2KMenu(12).CatCmd = "012"
        FT2KMenu(12).CatP2Len = 1

        FT2KMenu(13).Type = "DISPLAY"
        FT2KMenu(13).MenuItem = "Rotator needle precisely"
        FT2KMenu(13).Description = "Adjusts the indicator needle precisely to the starting point set in menu item 012"
        ' From -30 to 0 in 2° steps gives (0 - (-30)) / 2 + 1 = 16 settings. The minus here is the
        ' ASCII hyphen. The preset on the next line is a bare "0", without the degree sign that
        ' row 12's preset carries.
        FT2KMenu(13).AvailableValue = "-30° ~ 0° (2° step)"
        FT2KMenu(13).FactoryPreset = "0"
        FT2KMenu(13).CatCmd = "013"
        FT2KMenu(13).CatP2Len = 2

        FT2KMenu(14).Type = "DISPLAY"
        FT2KMenu(14).MenuItem = "QMB maker"
        ' The list puts ON before OFF and presets ON, the same order and preset as row 29. The
        ' first entry is not always the preset, though: row 30 lists ON first and presets OFF.
        FT2KMenu(14).Description = "Enables/Disables the QMB Marker, White arrow V, to display on the Spectrum Band Scope when the optional DMU-2000 Data Management Unit is connected"
        FT2KMenu(14).AvailableValue = "ON, OFF"
        FT2KMenu(14).FactoryPreset = "ON"
        FT2KMenu(14).CatCmd = "014"
        FT2KMenu(14).CatP2Len = 1

        ' DVS covers only rows 15 and 16. MODE AM and RX AUDIO are the only other runs with just
        ' two rows.
        FT2KMenu(15).Type = "DVS"
        FT2KMenu(15).MenuItem = "Voice memory audio output level"
        FT2KMenu(15).Description = "Sets the audio output level from the voice memory"
        FT2KMenu(15).AvailableValue = "0 ~ 100"
        ' The preset 50 is the midpoint of 0 to 100. Row 16 uses the same default for the opposite
        ' direction of audio.
        FT2KMenu(15).FactoryPreset = "50"
        FT2KMenu(15).CatCmd = "015"
        ' The width of 3 matches the three digits of 100, the top of the range.
        FT2KMenu(15).CatP2Len = 3

        ' Row 16 shares range, width and preset with row 15 and differs only in direction. Row 15
        ' is the output level from the voice memory, and row 16 is the microphone level going into
        ' it.
        FT2KMenu(16).Type = "DVS"
        FT2KMenu(16).MenuItem = "Voice memory audio tx level"
        FT2KMenu(16).Description = "Sets the microphone input level to the voice memory"
        FT2KMenu(16).AvailableValue = "0 ~ 100"
        FT2KMenu(16).FactoryPreset = "50"
        FT2KMenu(16).CatCmd = "016"
        FT2KMenu(16).CatP2Len = 3


        ' KEYER spans rows 17 to 24: one beacon row, two contest-number rows and five memory-type
        ' rows, 1 + 2 + 5 = 8.
        FT2KMenu(17).Type = "KEYER"
        FT2KMenu(17).MenuItem = "CW beacon"
        FT2KMenu(17).Description = "Sets the interval time between repeats of the beacon message"
        ' The list mixes a word with a range, so a parser has to treat "OFF" as its own entry
        ' before reading "1 ~ 255". Val("OFF") returns 0, which lies outside 1 to 255.
        FT2KMenu(17).AvailableValue = "OFF, 1 ~ 255 sec"
        FT2KMenu(17).FactoryPreset = "OFF"
        FT2KMenu(17).CatCmd = "017"
        ' The width of 3 matches the three digits of 255, the longest interval.
        FT2KMenu(17).CatP2Len = 3

        FT2KMenu(18).Type = "KEYER"
        FT2KMenu(18).MenuItem = "Contest number style"
        FT2KMenu(18).Description = "Selects the Contest Number Cut format for an imbedded contest number"
        ' Seven format codes are listed, and the preset "1290" is the first. Several codes mix
        ' letters and digits, so treat them as names, not numbers.
        FT2KMenu(18).AvailableValue = "1290, AunO, Aunt, A2nO, A2nt, 12nO, 12nt"
        FT2KMenu(18).FactoryPreset = "1290"
        FT2KMenu(18).CatCmd = "018"
        FT2KMenu(18).CatP2Len = 1

        FT2KMenu(19).Type = "KEYER"
        ' Row 19 holds the starting number itself, while row 18 chooses how it is written. The
        ' range starts at 1, which is also the preset.
        FT2KMenu(19).MenuItem = "Contest number"
        FT2KMenu(19).Description = "Enters the initial contest number that will increment or decrement after sending during contest QSOs"
        FT2KMenu(19).AvailableValue = "1 ~ 9999"
        FT2KMenu(19).FactoryPreset = "1"
        FT2KMenu(19).CatCmd = "019"
        ' The width of 4 matches the largest contest number, 9999.
        FT2KMenu(19).CatP2Len = 4

        FT2KMenu(20).Type = "KEYER"
        ' The number in MenuItem runs 1 to 5 across rows 20 to 24 and matches the register number
        ' in each Description. Register k is therefore at index 19 + k, so register 3 is row 22.
        FT2KMenu(20).MenuItem = "CW memory 1 type"
        ' The same three-line text is repeated in rows 21 to 24 with only the register number
        ' changed. An edit to one copy has to be made to all five.
        FT2KMenu(20).Description = "Permits entry of the CW message for message register 1" & vbCrLf _
            & "Type 1: you may enter the CW message from the front panel's Function Keys" & vbCrLf _
            & "Type 2: you may enter the CW message from the CW keyer"
        ' The two types are listed in order, and all five memory rows, 20 to 24, preset the second
        ' one, "Type 2".
        FT2KMenu(20).AvailableValue = "Type 1, Type 2"
        FT2KMenu(20).FactoryPreset = "Type 2"
        FT2KMenu(20).CatCmd = "020"
        FT2KMenu(20).CatP2Len = 1

        FT2KMenu(21).Type = "KEYER"
        FT2KMenu(21).MenuItem = "CW memory 2 type"
        FT2KMenu(21).Description = "Permits entry of the CW message for message register 2" & vbCrLf _
              & "Type 1: you may enter the CW message from the front panel's Function Keys" & vbCrLf _
              & "Type 2: you may enter the CW message from the CW keyer"
        FT2KMenu(21).AvailableValue = "Type 1, Type 2"
        FT2KMenu(21).FactoryPreset = "Type 2"
        FT2KMenu(21).CatCmd = "021"
        FT2KMenu(21).CatP2Len = 1

        FT2KMenu(22).Type = "KEYER"
        FT2KMenu(22).MenuItem = "CW memory 3 type"
        FT2KMenu(22).Description = "Permits entry of the CW message for message register 3" & vbCrLf _
            & "Type 1: you may enter the CW message from the front panel's Function Keys" & vbCrLf _
            & "Type 2: you may enter the CW message from the CW keyer"
        FT2KMenu(22).AvailableValue = "Type 1, Type 2"
        FT2KMenu(22).FactoryPreset = "Type 2"
        FT2KMenu(22).CatCmd = "022"
        FT2KMenu(22).CatP2Len = 1

        FT2KMenu(23).Type = "KEYER"
        FT2KMenu(23).MenuItem = "CW memory 4 type"
        FT2KMenu(23).Description = "Permits entry of the CW message for message register 4" & vbCrLf _
            & "Type 1: you may enter the CW message from the front panel's Function Keys" & vbCrLf _
            & "Type 2: you may enter the CW message from the CW keyer"
        FT2KMenu(23).AvailableValue = "Type 1, Type 2"
        FT2KMenu(23).FactoryPreset = "Type 2"
        FT2KMenu(23).CatCmd = "023"
        FT2KMenu(23).CatP2Len = 1

        FT2KMenu(24).Type = "KEYER"
        FT2KMenu(24).MenuItem = "CW memory 5 type"
        FT2KMenu(24).Description = "Permits entry of the CW message for message register 5" & vbCrLf _
              & "Type 1: you may enter the CW message from the front panel's Function Keys" & vbCrLf _
              & "Type 2: you may enter the CW message from the CW keyer"
        FT2KMenu(24).AvailableValue = "Type 1, Type 2"
        FT2KMenu(24).FactoryPreset = "Type 2"
        FT2KMenu(24).CatCmd = "024"
        FT2KMenu(24).CatP2Len = 1

        ' GENERAL spans rows 25 to 41, seventeen rows that cover unrelated settings, from antenna
        ' selection to the reference oscillator. Only TX AUDIO, with eighteen rows, is longer.
        FT2KMenu(25).Type = "GENERAL"
        FT2KMenu(25).MenuItem = "Antenna selection mode"
        FT2KMenu(25).Description = "Sets the method of antenna selection" & vbCrLf _
        & "Band: the antenna is selected in accordance with the operating band" & vbCrLf _
        & "Reg: the antenna is selected in accordance with the band stack"
        ' "Band" is both the first entry and the preset. Each entry matches the label that starts
        ' a description line, "Band:" and "Reg:", so a choice can be paired with its explanation
        ' by its text.
        FT2KMenu(25).AvailableValue = "Band, Reg"
        FT2KMenu(25).FactoryPreset = "Band"
        FT2KMenu(25).CatCmd = "025"
        FT2KMenu(25).CatP2Len = 1

        FT2KMenu(26).Type = "GENERAL"
        ' This range, 0 to 255, differs from the 0 to 100 that other level rows use, so code must
        ' not assume a top of 100 for every level. The preset 50 lies well inside either range.
        FT2KMenu(26).MenuItem = "Beep level"
        FT2KMenu(26).Description = "Sets the beep level"
        FT2KMenu(26).AvailableValue = "0 ~ 255"
        FT2KMenu(26).FactoryPreset = "50"
        FT2KMenu(26).CatCmd = "026"
        ' The width of 3 matches the three digits of 255.
        FT2KMenu(26).CatP2Len = 3


        FT2KMenu(27).Type = "GENERAL"
        FT2KMenu(27).MenuItem = "CAT baud rate"
        FT2KMenu(27).Description = "Sets the transceiver's computer interface circuitry for the CAT baud rate to be used."
        ' The rates double each time, 4800, 9600, 19200, 38400, and the unit appears only after
        ' the last one. The preset "4800 bps" repeats the first entry with its unit attached.
        FT2KMenu(27).AvailableValue = "4800, 9600, 19200, 38400 bps"
        FT2KMenu(27).FactoryPreset = "4800 bps"
        FT2KMenu(27).CatCmd = "027"
        FT2KMenu(27).CatP2Len = 1

        FT2KMenu(28).Type = "GENERAL"
        FT2KMenu(28).MenuItem = "CAT time out timer"
        FT2KMenu(28).Description = "Sets the Time-Out Timer countdown time for a CAT command input"
        ' The string ends with a space after "msec", so trim each entry after splitting, or the
        ' last one keeps that space. The preset "10 ms" is the first entry with a shorter unit.
        FT2KMenu(28).AvailableValue = "10, 100, 1000, 3000 msec "
        FT2KMenu(28).FactoryPreset = "10 ms"
        FT2KMenu(28).CatCmd = "028"
        FT2KMenu(28).CatP2Len = 1

        FT2KMenu(29).Type = "GENERAL"
        ' Rows 29 and 30 are both ON/OFF switches listed in the same order, but their presets
        ' differ: ON for the RTS port and OFF for memory groups. The preset cannot be inferred
        ' from the list.
        FT2KMenu(29).MenuItem = "CAT RTS port"
        FT2KMenu(29).Description = "Enables or Disables the RTS port of the CAT jack"
        FT2KMenu(29).AvailableValue = "ON, OFF"
        FT2KMenu(29).FactoryPreset = "ON"
        FT2KMenu(29).CatCmd = "029"
        FT2KMenu(29).CatP2Len = 1

        FT2KMenu(30).Type = "GENERAL"
        FT2KMenu(30).MenuItem = "Memory group"
        FT2KMenu(30).Description = "Enables or Disables Memory Group Operation"
        FT2KMenu(30).AvailableValue = "ON, OFF"
        FT2KMenu(30).FactoryPreset = "OFF"
        FT2KMenu(30).CatCmd = "030"
        FT2KMenu(30).CatP2Len = 1

        FT2KMenu(31).Type = "GENERAL"
        FT2KMenu(31).MenuItem = "Quick split tuning offset"
        FT2KMenu(31).Description = "Selects the tuning offset for the Quick Split feature"
        ' From -20 to +20 in 1 kHz steps gives 41 settings. The unit is spelled both "KHz" and
        ' "kHz" in the same string. The preset carries an explicit plus sign, and Val("+5 KHz")
        ' reads it as 5.
        FT2KMenu(31).AvailableValue = "-20 KHz ~ +20 kHz (1kHz step)"
        FT2KMenu(31).FactoryPreset = "+5 KHz"
        FT2KMenu(31).CatCmd = "031"
        ' The width of 3 fits a signed two-digit value such as +20 or -20.
        FT2KMenu(31).CatP2Len = 3

        FT2KMenu(32).Type = "GENERAL"
        ' The labels "OFF:", "Band:" and "Freq:" in the Description follow the three entries of
        ' AvailableValue in the same order, and OFF, the first, is the preset.
        FT2KMenu(32).MenuItem = "VFO track"
        ' The trailing space after "furthermore," is the only gap between this piece and the next
        ' one. Dropping it runs the two words together.
        FT2KMenu(32).Description = "Sets the VFO Tracking feature" & vbCrLf _
        & "OFF: disables the VFO Tracking feature" & vbCrLf _
       & "Band: when you change bands on the Main VFO-A, the Sub band’s VFO-B will automatically change to be the same as that of VFO-A" & vbCrLf _
       & "Freq: This function is the almost same as BAND however, furthermore, " _
      & "the Sub band’s VFO-B frequency changes together with the Main Band’s VFO-A frequency when turning the Main Dial Tuning knob"
        FT2KMenu(32).AvailableValue = "OFF, Band, Freq"
        FT2KMenu(32).FactoryPreset = "OFF"
        FT2KMenu(32).CatCmd = "032"
        FT2KMenu(32).CatP2Len = 1

        FT2KMenu(33).Type = "GENERAL"
        FT2KMenu(33).MenuItem = "TX time out timer"
        ' The trailing space in "after " is the only gap before "continuous". Removing it joins
        ' the two words.
        FT2KMenu(33).Description = "Sets the Time-Out Timer countdown time. The Time-Out Timer shuts off the transmitter after " _
            & "continuous transmission of the programmed time"
        ' OFF plus six times from 5 to 30 in steps of 5 makes seven entries. The unit "min"
        ' follows only the last number, and the preset is OFF.
        FT2KMenu(33).AvailableValue = "OFF, 5, 10, 15, 20, 25, 30 min"
        FT2KMenu(33).FactoryPreset = "OFF"
        FT2KMenu(33).CatCmd = "033"
        FT2KMenu(33).CatP2Len = 1

        FT2KMenu(34).Type = "GENERAL"
        FT2KMenu(34).MenuItem = "Transverter frequency display"
        FT2KMenu(34).Description = "Sets the 10's and 1's of the MHz digits display for operation with a transverter. The default setting would be used with a 144 MHz transverter. If you connect a 430 MHz transverter to the radio, set this menu to 30, the 100 MHz digits are hidden on this radio"
        ' The range 30 to 49 holds twenty values. The Description's example traces like this: a
        ' 144 transverter shows its last two digits, 44, which is the preset, and a 430
        ' transverter shows 30, the bottom of the range.
        FT2KMenu(34).AvailableValue = "30 MHz ~ 49 MHz"
        FT2KMenu(34).FactoryPreset = "44 MHz"
        FT2KMenu(34).CatCmd = "034"
        FT2KMenu(34).CatP2Len = 1


        FT2KMenu(35).Type = "GENERAL"
        FT2KMenu(35).MenuItem = "u-TUNE dial"
        ' The three choices run from "Step 2" down to "OFF", so the list is not ascending. The
        ' preset is the first entry, "Step 2".
        FT2KMenu(35).Description = "Selects the u-TUNE mode."
        FT2KMenu(35).AvailableValue = "Step 2, Step 1, OFF"
        FT2KMenu(35).FactoryPreset = "Step 2"
        FT2KMenu(35).CatCmd = "035"
        FT2KMenu(35).CatP2Len = 1

        FT2KMenu(36).Type = "GENERAL"
        FT2KMenu(36).MenuItem = "Sub Band VFO-B NB level"
        FT2KMenu(36).Description = "Adjusts the Sub band VFO-B receiver's IF Noise Blanker level, when the Noise Blanker is engaged"
        ' The list starts with the word "Main" before a numeric range, and that word is also the
        ' preset, so the default here is not a number. Val("Main") would return 0.
        FT2KMenu(36).AvailableValue = "Main, 0 ~ 100"
        FT2KMenu(36).FactoryPreset = "Main"
        FT2KMenu(36).CatCmd = "036"
        FT2KMenu(36).CatP2Len = 1

        FT2KMenu(37).Type = "GENERAL"
        ' MenuItem ends with a trailing space. An exact comparison against the same words without
        ' that space finds no match, so compare trimmed text when looking rows up by name.
        FT2KMenu(37).MenuItem = "Sub Band VFO-B CW narrow filter "
        FT2KMenu(37).Description = "Defines the Sub band VFO-B receiver's CW narrow filter"
        ' The bandwidths are listed as 1200, 300, 500, which is not sorted. The preset 1200 is the
        ' first entry.
        FT2KMenu(37).AvailableValue = "1200, 300, 500 Hz"
        FT2KMenu(37).FactoryPreset = "1200 Hz"
        FT2KMenu(37).CatCmd = "037"
        FT2KMenu(37).CatP2Len = 1

        FT2KMenu(38).Type = "GENERAL"
        FT2KMenu(38).MenuItem = "Mic scan"
        FT2KMenu(38).Description = "Enables or disables scanning access via the microphone's [UP]/[DWN] keys."
        FT2KMenu(38).AvailableValue = "ON, OFF"
        FT2KMenu(38).FactoryPreset = "ON"
        FT2KMenu(38).CatCmd = "038"
        FT2KMenu(38).CatP2Len = 1

        FT2KMenu(39).Type = "GENERAL"
        FT2KMenu(39).MenuItem = "Scan resume"
        ' The two option lines start with the labels "Car:" and "5 Sec:", in the same order as the
        ' two entries of AvailableValue.
        FT2KMenu(39).Description = "Selects the Scan Resume mode" & vbCrLf _
        & "Car: the scanner will hold until the signal disappears, then will resume after one second" & vbCrLf _
        & "5 Sec: the scanner will hold for five seconds, then resume whether or not the other station is still transmitting."
        FT2KMenu(39).AvailableValue = "Car, 5 Sec"
        FT2KMenu(39).FactoryPreset = "5 sec"
        FT2KMenu(39).CatCmd = "039"
        FT2KMenu(39).CatP2Len = 1


        FT2KMenu(40).Type = "GENERAL"
        FT2KMenu(40).MenuItem = "Antivox"
        FT2KMenu(40).Description = "Adjusts the Anti-VOX Trip Gain which is the level ofnegative feedback of receiver audio to the microphone, to prevent receiver audio from activating the transmitter (via the microphone) during VOX operation"
        FT2KMenu(40).AvailableValue = "0 ~ 100"
        FT2KMenu(40).FactoryPreset = "50"
        FT2KMenu(40).CatCmd = "040"
        FT2KMenu(40).CatP2Len = 1

        FT2KMenu(41).Type = "GENERAL"
        ' MenuItem here reads as an instruction rather than a short label. The Description is a
        ' procedure with steps rather than a definition of the setting.
        FT2KMenu(41).MenuItem = "Adjusts the reference oscillator"
        ' The trailing spaces on the first two pieces separate them from the next ones. Without
        ' them, "the" and "[SUB" would join, as would "frequency" and "while".
        FT2KMenu(41).Description = "Connect a 50-Ohm dummy load and frequency counter to the antenna jack; adjust the " _
            & "[SUB VFO-B] knob so that the frequency counter reading is same as the VFO frequency " _
            & "while pressing the PTT switch"
        ' This range has three numbers, "–25 ~ 0 ~ +25", so splitting on "~" gives three parts
        ' rather than two. The centre, 0, is also the preset. The leading minus is an en dash.
        FT2KMenu(41).AvailableValue = "–25 ~ 0 ~ +25"
        FT2KMenu(41).FactoryPreset = "0"
        FT2KMenu(41).CatCmd = "041"
        FT2KMenu(41).CatP2Len = 1

        ' SUB BAND IF SHIFT covers rows 42 to 49, one row for each mode and sideband in LSB then
        ' USB order: plain, CW, RTTY and PACKET. All eight share the same range and preset, so
        ' only MenuItem, Description and CatCmd change from row to row.
        FT2KMenu(42).Type = "SUB BAND IF SHIFT"
        FT2KMenu(42).MenuItem = "Sub band VFO-B IF Shift LSB"
        FT2KMenu(42).Description = "Sets the center frequency of the Sub band VFO-B receiver's IF filter in the LSB mode"
        ' The minus sign in "–1000" is an en dash, not the ASCII hyphen used in row 31's "-20".
        ' Any text search or number parsing of AvailableValue has to allow for both characters.
        FT2KMenu(42).AvailableValue = "–1000 Hz ~ +1000 Hz"
        FT2KMenu(42).FactoryPreset = "0 Hz"
        FT2KMenu(42).CatCmd = "042"
        FT2KMenu(42).CatP2Len = 1

        FT2KMenu(43).Type = "SUB BAND IF SHIFT"
        FT2KMenu(43).MenuItem = "Sub band VFO-B IF Shift USB"
        FT2KMenu(43).Description = "Sets the center frequency of the Sub band VFO-B receiver's IF filter in the USB mode"
        FT2KMenu(43).AvailableValue = "–1000 Hz ~ +1000 Hz"
        FT2KMenu(43).FactoryPreset = "0 Hz"
        FT2KMenu(43).CatCmd = "043"
        FT2KMenu(43).CatP2Len = 1

        FT2KMenu(44).Type = "SUB BAND IF SHIFT"
        FT2KMenu(44).MenuItem = "Sub band VFO-B IF Shift CW-LSB"
        FT2KMenu(44).Description = "Sets the center frequency of the Sub band VFO-B receiver's IF filter in the CW (LSB) mode"
        FT2KMenu(44).AvailableValue = "–1000 Hz ~ +1000 Hz"
        FT2KMenu(44).FactoryPreset = "0 Hz"
        FT2KMenu(44).CatCmd = "044"
        FT2KMenu(44).CatP2Len = 1

        FT2KMenu(45).Type = "SUB BAND IF SHIFT"
        FT2KMenu(45).MenuItem = "Sub band VFO-B IF Shift CW-USB"
        FT2KMenu(45).Description = "Sets the center frequency of the Sub band VFO-B receiver's IF filter in the CW (USB) mode"
        FT2KMenu(45).AvailableValue = "–1000 Hz ~ +1000 Hz"
        FT2KMenu(45).FactoryPreset = "0 Hz"
        FT2KMenu(45).CatCmd = "045"
        FT2KMenu(45).CatP2Len = 1

        FT2KMenu(46).Type = "SUB BAND IF SHIFT"
        FT2KMenu(46).MenuItem = "Sub band VFO-B IF Shift RTTY-LSB"
        ' The Description says "RTTY mode" here and "RTTY Reverse mode" in row 47, instead of
        ' naming LSB or USB as MenuItem does. A text search for "USB" in the Descriptions
        ' therefore does not find row 47.
        FT2KMenu(46).Description = "Sets the center frequency of the Sub band VFO-B receiver's IF filter in the RTTY mode"
        FT2KMenu(46).AvailableValue = "–1000 Hz ~ +1000 Hz"
        FT2KMenu(46).FactoryPreset = "0 Hz"
        FT2KMenu(46).CatCmd = "046"
        FT2KMenu(46).CatP2Len = 1

        FT2KMenu(47).Type = "SUB BAND IF SHIFT"
        FT2KMenu(47).MenuItem = "Sub band VFO-B IF Shift RTTY-USB"
        FT2KMenu(47).Description = "Sets the center frequency of the Sub band VFO-B receiver's IF filter in the RTTY Reverse mode"
        FT2KMenu(47).AvailableValue = "–1000 Hz ~ +1000 Hz"
        FT2KMenu(47).FactoryPreset = "0 Hz"
        FT2KMenu(47).CatCmd = "047"
        FT2KMenu(47).CatP2Len = 1

        FT2KMenu(48).Type = "SUB BAND IF SHIFT"
        FT2KMenu(48).MenuItem = "Sub band VFO-B IF Shift PACKET-LSB"
        FT2KMenu(48).Description = "Sets the center frequency of the Sub band VFO-B receiver's IF filter in the Packet (LSB) mode"
        FT2KMenu(48).AvailableValue = "–1000 Hz ~ +1000 Hz"
        FT2KMenu(48).FactoryPreset = "0 Hz"
        FT2KMenu(48).CatCmd = "048"
        FT2KMenu(48).CatP2Len = 1

        FT2KMenu(49).Type = "SUB BAND IF SHIFT"
        FT2KMenu(49).MenuItem = "Sub band VFO-B IF Shift PACKET-USB"
        FT2KMenu(49).Description = "Sets the center frequency of the Sub band VFO-B receiver's IF filter in the Packet (USB) mode"
        FT2KMenu(49).AvailableValue = "–1000 Hz ~ +1000 Hz"
        FT2KMenu(49).FactoryPreset = "0 Hz"
        FT2KMenu(49).CatCmd = "049"
        FT2KMenu(49).CatP2Len = 1


        ' MODE AM holds only rows 50 and 51. FM rows 72 and 73 follow the same pattern, mic gain
        ' and then mic select.
        FT2KMenu(50).Type = "MODE AM"
        FT2KMenu(50).MenuItem = "AM Mic gain"
        FT2KMenu(50).Description = "Sets the microphone gain for the AM mode" & vbCrLf _
        & "When this menu is set to Ur you may adjust the microphone gain using the front panel’s [MIC] knob."
        ' "Ur" is a named choice placed before the range. The preset 30 differs from the 50 that
        ' the FM mic gain in row 72 uses.
        FT2KMenu(50).AvailableValue = "Ur, 0 ~ 100"
        FT2KMenu(50).FactoryPreset = "30"
        FT2KMenu(50).CatCmd = "050"
        FT2KMenu(50).CatP2Len = 1

        FT2KMenu(51).Type = "MODE AM"
        ' The same MenuItem, "Mic select", also appears in rows 73 and 82. Only Type separates the
        ' AM, FM and SSB versions, so MenuItem alone is not a unique key.
        FT2KMenu(51).MenuItem = "Mic select"
        FT2KMenu(51).Description = "Selects the microphone to be used on the AM mode" & vbCrLf _
       & "FRONT: selects the microphone connected to the front panels MIC jack" & vbCrLf _
       & "DATA: selects the microphone connected to pin 1 of the PACKET Jack" & vbCrLf _
       & "PC: not supported, future use"
        ' Separators vary between rows: here the space comes before the comma in "Data ,PC", and
        ' elsewhere lists use "/" or ", ". Splitting on "," and trimming each part reads this one
        ' as Front, Data and PC.
        FT2KMenu(51).AvailableValue = "Front, Data ,PC"
        FT2KMenu(51).FactoryPreset = "Front"
        FT2KMenu(51).CatCmd = "051"
        FT2KMenu(51).CatP2Len = 1

        ' MODE CW spans rows 52 to 63, twelve rows. Jack type and wiring come as a front-panel
        ' pair, 52 and 53, followed by a rear-panel pair, 54 and 55.
        FT2KMenu(52).Type = "MODE CW"
        FT2KMenu(52).MenuItem = "Front panel KEY jack type"
        FT2KMenu(52).Description = "Selects the desired keyer operation mode for the device connected to the front panel’s KEY jack" & vbCrLf _
        & "OFF: disables the front panel’s keyer mode for use with external keyer or computer driven keying interface" & vbCrLf _
        & "BUG: mechanical bug keyer emulation" & vbCrLf _
        & "ELE: Iambic keyer with Automatic Character Spacing disabled" & vbCrLf _
        & "ACS: Iambic keyer with Automatic Character Spacing enabled"
        ' The four keyer modes match the four description labels OFF, BUG, ELE and ACS. ELE, entry
        ' 2 counting from 0, is the preset for both jacks.
        FT2KMenu(52).AvailableValue = "OFF, BUG, ELE, ACS"
        FT2KMenu(52).FactoryPreset = "ELE"
        FT2KMenu(52).CatCmd = "052"
        FT2KMenu(52).CatP2Len = 1

        FT2KMenu(53).Type = "MODE CW"
        FT2KMenu(53).MenuItem = "Front panel KEY jack wiring"
        FT2KMenu(53).Description = "Selects the keyer paddle’s wiring configuration for the KEY jack on the front panel" & vbCrLf _
        & "NOR: Tip=Dot Ring=Dash Shaft=Ground" & vbCrLf _
            & "REV: Tip=Dash Ring=Dot Shaft=Ground"
        ' Wiring is a two-way choice. The preset Nor is the first entry for both jacks, rows 53
        ' and 55.
        FT2KMenu(53).AvailableValue = "Nor, Rev"
        FT2KMenu(53).FactoryPreset = "Nor"
        FT2KMenu(53).CatCmd = "053"
        FT2KMenu(53).CatP2Len = 1

        FT2KMenu(54).Type = "MODE CW"
        FT2KMenu(54).MenuItem = "Rear panel KEY jack type"
        FT2KMenu(54).Description = "Selects the desired keyer operation mode for the device connected to the rear panel’s KEY jack" & vbCrLf _
            & "OFF: disables the front panel’s keyer mode for use with external keyer or computer driven keying interface" & vbCrLf _
            & "BUG: mechanical bug keyer emulation" & vbCrLf _
            & "ELE: Iambic keyer with Automatic Character Spacing disabled" & vbCrLf _
            & "ACS: Iambic keyer with Automatic Character Spacing enabled"
        FT2KMenu(54).AvailableValue = "OFF, BUG, ELE, ACS"
        FT2KMenu(54).FactoryPreset = "ELE"
        FT2KMenu(54).CatCmd = "054"
        FT2KMenu(54).CatP2Len = 1

        FT2KMenu(55).Type = "MODE CW"
        FT2KMenu(55).MenuItem = "Rear panel KEY jack wiring"
        FT2KMenu(55).Description = "Selects the keyer paddle’s wiring configuration for the KEY jack on the rear panel" & vbCrLf _
         & "NOR: Tip=Dot Ring=Dash Shaft=Ground" & vbCrLf _
       & "REV: Tip=Dash Ring=Dot Shaft=Ground"
        FT2KMenu(55).AvailableValue = "Nor, Rev"
        FT2KMenu(55).FactoryPreset = "Nor"
        FT2KMenu(55).CatCmd = "055"
        FT2KMenu(55).CatP2Len = 1

        FT2KMenu(56).Type = "MODE CW"
        FT2KMenu(56).MenuItem = "Auto mode"
        ' The second and third pieces start with a leading space instead of the previous piece
        ' ending with one. Keep exactly one of the two when editing, or words join or
        ' double-space.
        FT2KMenu(56).Description = "Enables/disables CW keying while operating on SSB." _
            & " This feature allows you to move someone from SSB to CW without having to change modes on the" _
            & " front panel" & vbCrLf _
        & "OFF: disables CW keying while operating on SSB" & vbCrLf _
        & "50: enables CW keying only while operating SSB on 50 MHz" & vbCrLf _
       & "ON: enables CW keying while operating on SSB on all TX bands"
        ' The middle choice "50" is a label, not a quantity. Val reads it as 50, but the
        ' Description uses it to name the one band on which the feature works.
        FT2KMenu(56).AvailableValue = "OFF, 50, ON"
        FT2KMenu(56).FactoryPreset = "OFF"
        FT2KMenu(56).CatCmd = "056"
        FT2KMenu(56).CatP2Len = 1

        FT2KMenu(57).Type = "MODE CW"
        FT2KMenu(57).MenuItem = "BFO injection side"
        ' "CW " ends with a space and " and the USB" starts with one. These are the only
        ' separators across those two line breaks.
        FT2KMenu(57).Description = "Sets the CW carrier oscillator injection side for the CW mode" & vbCrLf _
        & "USB: injects the CW carrier oscillator on the USB side" & vbCrLf _
        & "LSB: injects the CW carrier oscillator on the LSB side, Auto: injects the CW " _
        & "carrier oscillator on the LSB side while operating on the 7 MHz band and below" _
        & " and the USB side while operating on the 10 MHz band and up."
        FT2KMenu(57).AvailableValue = "USB, LSB, AUTO"
        FT2KMenu(57).FactoryPreset = "USB"
        FT2KMenu(57).CatCmd = "057"
        FT2KMenu(57).CatP2Len = 1

        FT2KMenu(58).Type = "MODE CW"
        FT2KMenu(58).MenuItem = "Break-In mode"
        FT2KMenu(58).Description = "Sets the CW break-in mode" & vbCrLf _
        & "SEMI: The transceiver will operate in the semi break-in mode. The delay (receiver recovery) time is set by the front panel’s [DELAY] knob" & vbCrLf _
        & "FULL: the transceiver will operate in the full break-in (QSK) mode"
        FT2KMenu(58).AvailableValue = "Semi, Full"
        FT2KMenu(58).FactoryPreset = "Semi"
        FT2KMenu(58).CatCmd = "058"
        FT2KMenu(58).CatP2Len = 1

        FT2KMenu(59).Type = "MODE CW"
        FT2KMenu(59).MenuItem = "Carrier wavefrom shape"
        FT2KMenu(59).Description = "Selects the CW carrier waveform shape (rise/fall times)"
        ' The times 1, 2, 4 and 6 are not evenly spaced, so an entry's position and its value
        ' cannot be converted into each other by arithmetic. The preset "4 msec" is entry 2,
        ' counting from 0.
        FT2KMenu(59).AvailableValue = "1, 2, 4, 6 msec"
        FT2KMenu(59).FactoryPreset = "4 msec"
        FT2KMenu(59).CatCmd = "059"
        FT2KMenu(59).CatP2Len = 1

        FT2KMenu(60).Type = "MODE CW"
        FT2KMenu(60).MenuItem = "Weight"
        FT2KMenu(60).Description = "Sets the Dot:Dash ratio for the built-in electronic keyer"
        ' The range covers only the part after a fixed "(1:)" prefix. The endpoints 2.5 and 4.5
        ' are decimals, and the preset "3.0" keeps its decimal point, so read these values as
        ' decimals.
        FT2KMenu(60).AvailableValue = "(1:) 2.5 ~ 4.5"
        FT2KMenu(60).FactoryPreset = "3.0"
        FT2KMenu(60).CatCmd = "060"
        FT2KMenu(60).CatP2Len = 1

        FT2KMenu(61).Type = "MODE CW"
        FT2KMenu(61).MenuItem = "Frequency display"
        FT2KMenu(61).Description = "Selects the frequency Display Format for the CW mode" & vbCrLf _
        & "DIR: Direct Frequency displays the receiver carrier frequency, without any offset added. When changing modes between SSB and CW, the frequency display remains constant" & vbCrLf _
        & "OFFSET: Pitch Offset, this frequency display reflects the added BFO offset"
        ' The preset "Offset" is the second entry, another case where the default is not first in
        ' the list.
        FT2KMenu(61).AvailableValue = "Dir, Offset"
        FT2KMenu(61).FactoryPreset = "Offset"
        FT2KMenu(61).CatCmd = "061"
        FT2KMenu(61).CatP2Len = 1

        FT2KMenu(62).Type = "MODE CW"
        FT2KMenu(62).MenuItem = "Pc Keying"
        ' The space at the end of "jack " is the only separator before "while".
        FT2KMenu(62).Description = "Enables/disables CW keying from the DATA IN terminal on the rear panel’s PACKET jack " _
            & "while operating on the CW mode"
        ' The list is "Enable, Disable", and the preset is the second entry, "Disable".
        FT2KMenu(62).AvailableValue = "Enable, Disable"
        FT2KMenu(62).FactoryPreset = "Disable"
        FT2KMenu(62).CatCmd = "062"
        FT2KMenu(62).CatP2Len = 1

        FT2KMenu(63).Type = "MODE CW"
        FT2KMenu(63).MenuItem = "QSK time"
        ' The space at the end of "QSK " is the only separator before "operation".
        FT2KMenu(63).Description = "Selects the time delay between when the PTT is keyed and the carrier is transmitted during QSK " _
        & "operation when using the internal keyer"
        ' Four delays from 15 to 30 in steps of 5. The preset 15 is the first and smallest.
        FT2KMenu(63).AvailableValue = "15, 20, 25, 30 msec"
        FT2KMenu(63).FactoryPreset = "15 msec"
        FT2KMenu(63).CatCmd = "063"
        FT2KMenu(63).CatP2Len = 1

        ' MODE DATA spans rows 64 to 71, eight rows: input port and level, output band and level,
        ' VOX delay and gain, and two packet frequency rows.
        FT2KMenu(64).Type = "MODE DATA"
        FT2KMenu(64).MenuItem = "Afsk mode input port"
        FT2KMenu(64).Description = "Selects the data input path to be used on the PKT mode" & vbCrLf _
        & "Data: uses the data input line connected to pin 1 of the PACKET jack while using the PKT mode" & vbCrLf _
        & "Pc: This parameter is for future expansion"
        FT2KMenu(64).AvailableValue = "Data, Pc"
        FT2KMenu(64).FactoryPreset = "Data"
        FT2KMenu(64).CatCmd = "064"
        FT2KMenu(64).CatP2Len = 1


        FT2KMenu(65).Type = "MODE DATA"
        FT2KMenu(65).MenuItem = "Afsk mode input level"
        FT2KMenu(65).Description = "Sets the data input level from the TNC to the AFSK modulator"
        FT2KMenu(65).AvailableValue = "0 ~ 100"
        FT2KMenu(65).FactoryPreset = "50"
        FT2KMenu(65).CatCmd = "065"
        FT2KMenu(65).CatP2Len = 1


        FT2KMenu(66).Type = "MODE DATA"
        FT2KMenu(66).MenuItem = "Afsk mode output band"
        FT2KMenu(66).Description = "Selects the receiver to be connected to the data output port (pin 4) of the PACKET jack"
        FT2KMenu(66).AvailableValue = "Main, Sub"
        FT2KMenu(66).FactoryPreset = "Main"
        FT2KMenu(66).CatCmd = "066"
        FT2KMenu(66).CatP2Len = 1

        FT2KMenu(67).Type = "MODE DATA"
        FT2KMenu(67).MenuItem = "Afsk mode output level"
        FT2KMenu(67).Description = "Sets the AFSK data output level at the output port (pin 4) of the PACKET jack"
        FT2KMenu(67).AvailableValue = "0 ~ 100"
        FT2KMenu(67).FactoryPreset = "50"
        FT2KMenu(67).CatCmd = "067"
        FT2KMenu(67).CatP2Len = 1

        FT2KMenu(68).Type = "MODE DATA"
        FT2KMenu(68).MenuItem = "Data Vox delay time"
        FT2KMenu(68).Description = "Adjusts the VOX delay (receiver recovery) time on the PKT mode"
        ' Unlike most ranges, 30 to 3000 gives no step size, so the number of settings cannot be
        ' worked out from this text.
        FT2KMenu(68).AvailableValue = "30 ~ 3000 msec"
        FT2KMenu(68).FactoryPreset = "300 msec"
        FT2KMenu(68).CatCmd = "068"
        FT2KMenu(68).CatP2Len = 1

        FT2KMenu(69).Type = "MODE DATA"
        FT2KMenu(69).MenuItem = "Data Vox gain"
        FT2KMenu(69).Description = "Adjusts the VOX gain on the PKT mode"
        FT2KMenu(69).AvailableValue = "0 ~ 100"
        FT2KMenu(69).FactoryPreset = "50"
        FT2KMenu(69).CatCmd = "069"
        FT2KMenu(69).CatP2Len = 1

        FT2KMenu(70).Type = "MODE DATA"
        FT2KMenu(70).MenuItem = "Packet frequency display offset"
        FT2KMenu(70).Description = "Sets the packet frequency display offset"
        ' From –3000 to +3000 in 10 Hz steps gives 6000 / 10 + 1 = 601 settings. Row 71 uses the
        ' same range.
        FT2KMenu(70).AvailableValue = "–3000 Hz ~ +3000 Hz (10 Hz/step)"
        FT2KMenu(70).FactoryPreset = "0 Hz"
        FT2KMenu(70).CatCmd = "070"
        FT2KMenu(70).CatP2Len = 1


        FT2KMenu(71).Type = "MODE DATA"
        FT2KMenu(71).MenuItem = "Packet carrier point frequency"
        FT2KMenu(71).Description = "Sets the carrier point during the SSB packet operation"
        FT2KMenu(71).AvailableValue = "–3000 Hz ~ +3000 Hz (10 Hz/step)"
        ' The preset carries a note in parentheses after its unit. Val still returns 1000, because
        ' reading stops at the "H" of "Hz".
        FT2KMenu(71).FactoryPreset = "1000 Hz (typ cent freq for PSK31)"
        FT2KMenu(71).CatCmd = "071"
        FT2KMenu(71).CatP2Len = 1


        ' MODE FM spans rows 72 to 75: mic gain and mic select, then repeater shifts for two
        ' bands.
        FT2KMenu(72).Type = "MODE FM"
        FT2KMenu(72).MenuItem = "Mic gain"
        FT2KMenu(72).Description = "Sets the microphone gain for the FM mode" & vbCrLf _
        & "UR: when this menu is set to Ur you may adjust the microphone gain using the front panel’s [MIC] knob."
        FT2KMenu(72).AvailableValue = "Ur, 0 ~ 100"
        FT2KMenu(72).FactoryPreset = "50"
        FT2KMenu(72).CatCmd = "072"
        FT2KMenu(72).CatP2Len = 1

        FT2KMenu(73).Type = "MODE FM"
        FT2KMenu(73).MenuItem = "Mic select"
        FT2KMenu(73).Description = "Selects the microphone to be used on the FM mode" & vbCrLf _
         & "FRONT: selects the microphone connected to the front panel’s MIC jack while using the FM mode" & vbCrLf _
         & "DATA: selects the microphone connected to pin 1 of the PACKET Jack while using the FM mode" & vbCrLf _
       & "PC: this parameter is for future expansion"
        FT2KMenu(73).AvailableValue = "Fron, Data, PC"
        FT2KMenu(73).FactoryPreset = "Front"
        FT2KMenu(73).CatCmd = "073"
        FT2KMenu(73).CatP2Len = 1

        FT2KMenu(74).Type = "MODE FM"
        FT2KMenu(74).MenuItem = "28 MHz repeater shift"
        FT2KMenu(74).Description = "Sets the magnitude of the repeater shift on the 28 MHz band"
        ' From 0 to 1000 in 10 kHz steps gives 101 settings, and the preset 100 is step 10. Row 75
        ' reaches 4000, which gives 401 settings, with its preset 1000 at step 100.
        FT2KMenu(74).AvailableValue = "0 ~ 1000 kHz (10 kHz/step)"
        FT2KMenu(74).FactoryPreset = "100 KHz"
        FT2KMenu(74).CatCmd = "074"
        FT2KMenu(74).CatP2Len = 1

        FT2KMenu(75).Type = "MODE FM"
        FT2KMenu(75).MenuItem = "50 MHz repeater shift"
        FT2KMenu(75).Description = "Sets the magnitude of the repeater shift on the 50 MHz band"
        FT2KMenu(75).AvailableValue = "0 ~ 4000 kHz (10 kHz/step)"
        FT2KMenu(75).FactoryPreset = "1000 KHz"
        FT2KMenu(75).CatCmd = "075"
        FT2KMenu(75).CatP2Len = 1


        ' MODE RTTY spans rows 76 to 81, six rows. Receive and transmit polarity come as a pair,
        ' 76 and 77, and both preset Nor.
        FT2KMenu(76).Type = "MODE RTTY"
        FT2KMenu(76).MenuItem = "Rx polarity (mark/space)"
        FT2KMenu(76).Description = "Selects normal or reverse Mark/Space polarity for RTTY receive operation"
        FT2KMenu(76).AvailableValue = "Nor, Rev"
        FT2KMenu(76).FactoryPreset = "Nor"
        FT2KMenu(76).CatCmd = "076"
        FT2KMenu(76).CatP2Len = 1

        FT2KMenu(77).Type = "MODE RTTY"
        FT2KMenu(77).MenuItem = "Tx polarity (mark/space)"
        FT2KMenu(77).Description = "Selects normal or reverse Mark/Space polarity for RTTY transmit operation"
        FT2KMenu(77).AvailableValue = "Nor, Rev"
        FT2KMenu(77).FactoryPreset = "Nor"
        FT2KMenu(77).CatCmd = "077"
        FT2KMenu(77).CatP2Len = 1

        FT2KMenu(78).Type = "MODE RTTY"
        FT2KMenu(78).MenuItem = "Rtty data output band"
        FT2KMenu(78).Description = "Selects the receiver to be connected to the data output port (pin 1) of the RTTY jack"
        FT2KMenu(78).AvailableValue = "Main, Sub"
        FT2KMenu(78).FactoryPreset = "Main"
        FT2KMenu(78).CatCmd = "078"
        FT2KMenu(78).CatP2Len = 1

        FT2KMenu(79).Type = "MODE RTTY"
        FT2KMenu(79).MenuItem = "Output level"
        FT2KMenu(79).Description = "Sets the FSK RTTY data output level at the output port (pin 1) of the RTTY jack"
        FT2KMenu(79).AvailableValue = "0 ~ 100"
        FT2KMenu(79).FactoryPreset = "50"
        FT2KMenu(79).CatCmd = "079"
        FT2KMenu(79).CatP2Len = 1

        FT2KMenu(80).Type = "MODE RTTY"
        FT2KMenu(80).MenuItem = "Shift frequency"
        FT2KMenu(80).Description = "Selects the frequency shift for FSK RTTY operation"
        ' Four shifts listed in ascending order. The preset 170 Hz is the first and smallest.
        FT2KMenu(80).AvailableValue = "170, 200, 425, 850 Hz"
        FT2KMenu(80).FactoryPreset = "170 Hz"
        FT2KMenu(80).CatCmd = "080"
        FT2KMenu(80).CatP2Len = 1

        FT2KMenu(81).Type = "MODE RTTY"
        FT2KMenu(81).MenuItem = "Mark frequency"
        FT2KMenu(81).Description = "Selects the Mark tone for RTTY operation"
        ' Only two mark tones are offered, and the preset is the second one, 2125 Hz.
        FT2KMenu(81).AvailableValue = "1275, 2125 Hz"
        FT2KMenu(81).FactoryPreset = "2125 Hz"
        FT2KMenu(81).CatCmd = "081"
        FT2KMenu(81).CatP2Len = 1

        ' MODE SSB spans rows 82 to 87: mic select, TX bandwidth, then four carrier-point rows,
        ' VFO-A LSB and USB followed by VFO-B LSB and USB.
        FT2KMenu(82).Type = "MODE SSB"
        FT2KMenu(82).MenuItem = "Mic select"
        FT2KMenu(82).Description = "Selects the microphone to be used on the SSB modes (LSB and USB)" & vbCrLf _
        & "FRONT: selects the microphone connected to the front panel’s MIC jack while using the SSB modes" & vbCrLf _
        & "DATA: selects the microphone connected to pin 1 of the PACKET Jack while using the SSB modes" & vbCrLf _
        & "PC: this parameter is for future expansion"
        FT2KMenu(82).AvailableValue = "Front, Data, PC"
        FT2KMenu(82).FactoryPreset = "Front"
        FT2KMenu(82).CatCmd = "082"
        FT2KMenu(82).CatP2Len = 1

        FT2KMenu(83).Type = "MODE SSB"
        FT2KMenu(83).MenuItem = "TX BPF bandwidth"
        FT2KMenu(83).Description = "Selects the audio passband of the DSP modulator on the SSB mode"
        ' The hyphens inside entries such as "1-30" join two numbers within one entry. Splitting
        ' on "," keeps each entry whole, but splitting on "-" would break it apart. The last
        ' entry, "3000", has no hyphen.
        FT2KMenu(83).AvailableValue = "1-30, 1-29, 2-28, 3-27, 4-26, 3000"
        FT2KMenu(83).FactoryPreset = "3.27"
        FT2KMenu(83).CatCmd = "083"
        FT2KMenu(83).CatP2Len = 1

        FT2KMenu(84).Type = "MODE SSB"
        FT2KMenu(84).MenuItem = "VFO-A LSB carrier point"
        FT2KMenu(84).Description = "Adjusts the receiver carrier point for the Main band's (VFO-A) LSB mode"
        ' From –200 to +200 in 10 Hz steps gives 41 settings centred on the 0 Hz preset. Rows 85
        ' to 87 repeat this range and preset.
        FT2KMenu(84).AvailableValue = "–200 Hz ~ +200 Hz (10 Hz steps)"
        FT2KMenu(84).FactoryPreset = "0 Hz"
        FT2KMenu(84).CatCmd = "084"
        FT2KMenu(84).CatP2Len = 1

        FT2KMenu(85).Type = "MODE SSB"
        FT2KMenu(85).MenuItem = "VFO-A USB carrier point"
        FT2KMenu(85).Description = "Adjusts the receiver carrier point for the Main band's (VFO-A) USB mode"
        FT2KMenu(85).AvailableValue = "–200 Hz ~ +200 Hz (10 Hz steps)"
        FT2KMenu(85).FactoryPreset = "0 Hz"
        FT2KMenu(85).CatCmd = "085"
        FT2KMenu(85).CatP2Len = 1

        FT2KMenu(86).Type = "MODE SSB"
        FT2KMenu(86).MenuItem = "VFO-B LSB carrier point"
        FT2KMenu(86).Description = "Adjusts the receiver carrier point for the Sub band's (VFO-B) LSB mode"
        FT2KMenu(86).AvailableValue = "–200 Hz ~ +200 Hz (10 Hz steps)"
        FT2KMenu(86).FactoryPreset = "0 Hz"
        FT2KMenu(86).CatCmd = "086"
        FT2KMenu(86).CatP2Len = 1

        FT2KMenu(87).Type = "MODE SSB"
        FT2KMenu(87).MenuItem = "VFO-B USB carrier point"
        FT2KMenu(87).Description = "Adjusts the receiver carrier point for the Sub band's (VFO-B) USB mode"
        FT2KMenu(87).AvailableValue = "–200 Hz ~ +200 Hz (10 Hz steps)"
        FT2KMenu(87).FactoryPreset = "0 Hz"
        FT2KMenu(87).CatCmd = "087"
        FT2KMenu(87).CatP2Len = 1

        ' RX AUDIO holds only rows 88 and 89, the AGC curve and the headphone mix.
        FT2KMenu(88).Type = "RX AUDIO"
        FT2KMenu(88).MenuItem = "AGC gain curve"
        FT2KMenu(88).Description = "Selects the gain curve of the AGC amplifier" & vbCrLf _
        & "NORMAL: the AGC output level will follow a linear response to the antenna input level, while AGC is activated" & vbCrLf _
        & "SLOPED: the AGC output level will increase at 1/10 the rate of the antenna input level, while AGC is activated"
        FT2KMenu(88).AvailableValue = "Normal, Sloped"
        FT2KMenu(88).FactoryPreset = "Normal"
        FT2KMenu(88).CatCmd = "088"
        FT2KMenu(88).CatP2Len = 1

        FT2KMenu(89).Type = "RX AUDIO"
        FT2KMenu(89).MenuItem = "Headphone mode"
        FT2KMenu(89).Description = "Selects one of three audio mixing modes when using headphones during Dual Receive operation." & vbCrLf _
       & "SEPARATE: audio from the Main receiver is heard only in the left ear, and Sub receiver audio solely in the right ear" & vbCrLf _
       & "COMBINE 1: audio from both Main and Sub receivers can be heard in both ears, but Sub audio is attenuated in the left ear and Main audio is attenuated in the right ear." & vbCrLf _
       & "COMBINE 2: audio from both Main and Sub receivers is combined and heard equally in both ears."
        ' The list uses SEP, Con1 and Con2, while the description lines use SEPARATE, COMBINE 1
        ' and COMBINE 2. A choice cannot be paired with its explanation by exact string here.
        FT2KMenu(89).AvailableValue = "SEP, Con1, Con2"
        FT2KMenu(89).FactoryPreset = "SEP"
        FT2KMenu(89).CatCmd = "089"
        FT2KMenu(89).CatP2Len = 1

        ' RX DSP spans rows 90 to 104, fifteen rows: two contour rows, the notch width, then four
        ' groups of three for CW, PSK, RTTY and SSB. Each group gives passband character, shape
        ' factor and narrow bandwidth, in that order.
        FT2KMenu(90).Type = "RX DSP"
        FT2KMenu(90).MenuItem = "Contour gain"
        FT2KMenu(90).Description = "Adjusts the parametric equalizer gain of the Contour filter"
        ' Both endpoints and the –15 dB preset use an en dash as the minus sign. A number parser
        ' must accept that character as well as the ASCII hyphen.
        FT2KMenu(90).AvailableValue = "–40 ~ +20 dB"
        FT2KMenu(90).FactoryPreset = "–15 dB"
        FT2KMenu(90).CatCmd = "090"
        FT2KMenu(90).CatP2Len = 1

        FT2KMenu(91).Type = "RX DSP"
        FT2KMenu(91).MenuItem = "Contour width"
        FT2KMenu(91).Description = "Adjusts the Q-factor of the Contour filter"
        ' This range is written "1 - 11" with a hyphen instead of "~". Code that splits ranges on
        ' "~" gets a single part here.
        FT2KMenu(91).AvailableValue = "1 - 11"
        FT2KMenu(91).FactoryPreset = "10"
        FT2KMenu(91).CatCmd = "091"
        FT2KMenu(91).CatP2Len = 1

        FT2KMenu(92).Type = "RX DSP"
        FT2KMenu(92).MenuItem = "IF notch width"
        FT2KMenu(92).Description = "Selects the bandwidth of the DSP NOTCH filter"
        FT2KMenu(92).AvailableValue = "Narrow, Wide"
        FT2KMenu(92).FactoryPreset = "Wide"
        FT2KMenu(92).CatCmd = "092"
        FT2KMenu(92).CatP2Len = 1

        FT2KMenu(93).Type = "RX DSP"
        ' The passband rows, 93, 96, 99 and 102, use the same Soft and Sharp explanation lines,
        ' and all four preset Sharp.
        FT2KMenu(93).MenuItem = "CW filter passband character"
        FT2KMenu(93).Description = "Selects the passband characteristics of the DSP filter for the CW mode" & vbCrLf _
       & "SOFT: primary importance is attached to the amplitude of the filter factor" & vbCrLf _
       & "SHARP: primary importance is attached to the phase of the filter factor"
        FT2KMenu(93).AvailableValue = "Soft, Sharp"
        FT2KMenu(93).FactoryPreset = "Sharp"
        FT2KMenu(93).CatCmd = "093"
        FT2KMenu(93).CatP2Len = 1

        FT2KMenu(94).Type = "RX DSP"
        FT2KMenu(94).MenuItem = "CW filter shape factor"
        FT2KMenu(94).Description = "Selects the shape factor of the DSP filter for the CW mode"
        ' The shape-factor rows, 94, 97, 100 and 103, list STEEP, MEDIUM, GENTLE in that order.
        ' All four preset MEDIUM, the middle entry.
        FT2KMenu(94).AvailableValue = "STEEP, MEDIUM, GENTLE"
        FT2KMenu(94).FactoryPreset = "MEDIUM"
        FT2KMenu(94).CatCmd = "094"
        FT2KMenu(94).CatP2Len = 1

        FT2KMenu(95).Type = "RX DSP"
        FT2KMenu(95).MenuItem = "CW narrow filter bandwidth"
        FT2KMenu(95).Description = "Selects the passband of the DSP filter for the CW Narrow mode"
        ' Twelve bandwidths in ascending order. The preset 500 is entry 6, counting from 0.
        FT2KMenu(95).AvailableValue = "25, 50, 100, 200, 300, 400, 500, 800, 1200, 1400, 1700, 2000 Hz"
        FT2KMenu(95).FactoryPreset = "500 Hz"
        FT2KMenu(95).CatCmd = "095"
        FT2KMenu(95).CatP2Len = 1

        FT2KMenu(96).Type = "RX DSP"
        FT2KMenu(96).MenuItem = "PSK filter passband character"
        FT2KMenu(96).Description = "Selects the passband characteristics of the DSP filter for the PKT mode" & vbCrLf _
       & "SOFT: primary importance is attached to the amplitude of the filter factor" & vbCrLf _
       & "SHARP: primary importance is attached to the phase of the filter factor"
        FT2KMenu(96).AvailableValue = "Soft, Sharp"
        FT2KMenu(96).FactoryPreset = "Sharp"
        FT2KMenu(96).CatCmd = "096"
        FT2KMenu(96).CatP2Len = 1

        FT2KMenu(97).Type = "RX DSP"
        FT2KMenu(97).MenuItem = "PSK filter shape factor"
        FT2KMenu(97).Description = "Selects the shape factor of the DSP filter for the PKT mode"
        FT2KMenu(97).AvailableValue = "STEEP, MEDIUM, GENTLE"
        FT2KMenu(97).FactoryPreset = "MEDIUM"
        FT2KMenu(97).CatCmd = "097"
        FT2KMenu(97).CatP2Len = 1

        FT2KMenu(98).Type = "RX DSP"
        FT2KMenu(98).MenuItem = "PSK narrow filter bandwidth"
        FT2KMenu(98).Description = "Selects the passband of the DSP filter for the PKT Narrow mode"
        ' Six bandwidths from 25 to 400. The preset 300 is entry 4, counting from 0. Row 101
        ' repeats this list and preset.
        FT2KMenu(98).AvailableValue = "25, 50, 100, 200, 300, 400 Hz"
        FT2KMenu(98).FactoryPreset = "300 Hz"
        FT2KMenu(98).CatCmd = "098"
        FT2KMenu(98).CatP2Len = 1

        FT2KMenu(99).Type = "RX DSP"
        FT2KMenu(99).MenuItem = "RTTY filter passband character"
        FT2KMenu(99).Description = "Selects the passband characteristics of the DSP filter for the RTTY mode" & vbCrLf _
        & "SOFT: primary importance is attached to the amplitude of the filter factor" & vbCrLf _
       & "SHARP: primary importance is attached to the phase of the filter factor"
        FT2KMenu(99).AvailableValue = "Soft, Sharp"
        FT2KMenu(99).FactoryPreset = "Sharp"
        FT2KMenu(99).CatCmd = "099"
        FT2KMenu(99).CatP2Len = 1

        FT2KMenu(100).Type = "RX DSP"
        FT2KMenu(100).MenuItem = "RTTY filter shape factor"
        FT2KMenu(100).Description = "Selects the shape factor of the DSP filter for the RTTY mode"
        FT2KMenu(100).AvailableValue = "STEEP, MEDIUM, GENTLE"
        FT2KMenu(100).FactoryPreset = "MEDIUM"
        FT2KMenu(100).CatCmd = "100"
        FT2KMenu(100).CatP2Len = 1

        FT2KMenu(101).Type = "RX DSP"
        FT2KMenu(101).MenuItem = "RTTY narrow filter bandwidth"
        FT2KMenu(101).Description = "Selects the passband of the DSP filter for the RTTY Narrow mode"
        FT2KMenu(101).AvailableValue = "25, 50, 100, 200, 300, 400 Hz"
        FT2KMenu(101).FactoryPreset = "300 Hz"
        FT2KMenu(101).CatCmd = "101"
        FT2KMenu(101).CatP2Len = 1


        FT2KMenu(102).Type = "RX DSP"
        FT2KMenu(102).MenuItem = "SSB filter passband character"
        FT2KMenu(102).Description = "Selects the passband characteristics of the DSP filter for the SSB modes (LSB and USB)." & vbCrLf _
        & "SOFT: primary importance is attached to the amplitude of the filter factor" & vbCrLf _
        & "SHARP: primary importance is attached to the phase of the filter factor"
        FT2KMenu(102).AvailableValue = "Soft, Sharp"
        FT2KMenu(102).FactoryPreset = "Sharp"
        FT2KMenu(102).CatCmd = "102"
        FT2KMenu(102).CatP2Len = 1

        FT2KMenu(103).Type = "RX DSP"
        FT2KMenu(103).MenuItem = "SSB filter shape factor"
        FT2KMenu(103).Description = "Selects the shape factor of the DSP filter for the SSB mode (LSB and USB)"
        FT2KMenu(103).AvailableValue = "STEEP, MEDIUM, GENTLE"
        FT2KMenu(103).FactoryPreset = "MEDIUM"
        FT2KMenu(103).CatCmd = "103"
        FT2KMenu(103).CatP2Len = 1

        FT2KMenu(104).Type = "RX DSP"
        FT2KMenu(104).MenuItem = "SSB narrow filter bandwidth"
        FT2KMenu(104).Description = "Selects the passband of the DSP filter for the Narrow SSB mode"
        ' Twelve bandwidths ascending from 200 to 2250. The preset 1800 is entry 8, counting from
        ' 0.
        FT2KMenu(104).AvailableValue = "200, 400, 600, 850, 1100, 1350, 1500, 1650, 1800, 1950, 2100, 2250 Hz"
        FT2KMenu(104).FactoryPreset = "1800 Hz"
        FT2KMenu(104).CatCmd = "104"
        FT2KMenu(104).CatP2Len = 1

        ' SCOPE spans rows 105 to 115, eleven rows, one for each band in ascending frequency from
        ' 1.8 MHz to 50 MHz. Each gives a start-frequency range in 1 kHz steps.
        FT2KMenu(105).Type = "SCOPE"
        FT2KMenu(105).MenuItem = "Spectrum scope scan start frequency 1.8 MHz"
        FT2KMenu(105).Description = "Selects the scan start frequency of the FIX mode Spectrum Scope while monitoring on the 160 m amateur band"
        ' 1.800 to 1.999 in 1 kHz steps gives 200 settings. The " - " between the endpoints is a
        ' hyphen, not "~", so range parsing for these rows needs a different separator from most
        ' menu rows above.
        FT2KMenu(105).AvailableValue = "1.800 - 1.999 MHz (1 kHz/step)"
        FT2KMenu(105).FactoryPreset = "1.800 MHz"
        FT2KMenu(105).CatCmd = "105"
        FT2KMenu(105).CatP2Len = 1

        FT2KMenu(106).Type = "SCOPE"
        FT2KMenu(106).MenuItem = "Spectrum scope scan start frequency 3.5 MHz"
        FT2KMenu(106).Description = "Selects the scan start frequency of the FIX mode Spectrum Scope while monitoring on the 80 m amateur band"
        FT2KMenu(106).AvailableValue = "3.500 - 3.999 MHz (1 kHz/step)"
        FT2KMenu(106).FactoryPreset = "3.500 MHz"
        FT2KMenu(106).CatCmd = "106"
        FT2KMenu(106).CatP2Len = 1

        FT2KMenu(107).Type = "SCOPE"
        FT2KMenu(107).MenuItem = "Spectrum scope scan start frequency 5.0 MHz"
        FT2KMenu(107).Description = "Selects the scan start frequency of the FIX mode Spectrum Scope while monitoring on the 60 m amateur band"
        FT2KMenu(107).AvailableValue = "5.250 - 5.499 MHz (1 kHz/step)"
        FT2KMenu(107).FactoryPreset = "5.250 MHz"
        FT2KMenu(107).CatCmd = "107"
        FT2KMenu(107).CatP2Len = 1

        FT2KMenu(108).Type = "SCOPE"
        FT2KMenu(108).MenuItem = "Spectrum scope scan start frequency 7.0 MHz"
        FT2KMenu(108).Description = "Selects the scan start frequency of the FIX mode Spectrum Scope while monitoring on the 40 m amateur band"
        FT2KMenu(108).AvailableValue = "7.000 - 7.299 MHz (1 kHz/step)"
        FT2KMenu(108).FactoryPreset = "7.000 MHz"
        FT2KMenu(108).CatCmd = "108"
        FT2KMenu(108).CatP2Len = 1

        FT2KMenu(109).Type = "SCOPE"
        FT2KMenu(109).MenuItem = "Spectrum scope scan start frequency 10 MHz"
        FT2KMenu(109).Description = "Selects the scan start frequency of the FIX mode Spectrum Scope while monitoring on the 30 m amateur band"
        ' This row writes "1 kHz steps" rather than the "1 kHz/step" of its neighbours. 10.100 to
        ' 10.149 gives 50 settings.
        FT2KMenu(109).AvailableValue = "10.100 - 10.149 MHz (1 kHz steps)"
        FT2KMenu(109).FactoryPreset = "10.100 MHz"
        FT2KMenu(109).CatCmd = "109"
        FT2KMenu(109).CatP2Len = 1

        FT2KMenu(110).Type = "SCOPE"
        FT2KMenu(110).MenuItem = "Spectrum scope scan start frequency 14 MHz"
        FT2KMenu(110).Description = "Selects the scan start frequency of the FIX mode Spectrum Scope while monitoring on the 20 m amateur band"
        FT2KMenu(110).AvailableValue = "14.000 - 14.349 MHz (1 kHz/step)"
        FT2KMenu(110).FactoryPreset = "14.000 MHz"
        FT2KMenu(110).CatCmd = "110"
        FT2KMenu(110).CatP2Len = 1

        FT2KMenu(111).Type = "SCOPE"
        FT2KMenu(111).MenuItem = "Spectrum scope scan start frequency 18 MHz"
        FT2KMenu(111).Description = "Selects the scan start frequency of the FIX mode Spectrum Scope while monitoring on the 17 m amateur band"
        FT2KMenu(111).AvailableValue = "18.000 - 18.199 MHz (1 kHz/step)"
        ' The preset 18.068 is not the start of the range but lies inside it, 68 steps above
        ' 18.000. Row 113 likewise presets 24.890, 90 steps above 24.800.
        FT2KMenu(111).FactoryPreset = "18.068 MHz"
        FT2KMenu(111).CatCmd = "111"
        FT2KMenu(111).CatP2Len = 1

        FT2KMenu(112).Type = "SCOPE"
        FT2KMenu(112).MenuItem = "Spectrum scope scan start frequency 21 MHz"
        FT2KMenu(112).Description = "Selects the scan start frequency of the FIX mode Spectrum Scope while monitoring on the 15 m amateur band"
        FT2KMenu(112).AvailableValue = "21.000 - 21.449 MHz (1 kHz/step)"
        FT2KMenu(112).FactoryPreset = "21.000 MHz"
        FT2KMenu(112).CatCmd = "112"
        FT2KMenu(112).CatP2Len = 1

        FT2KMenu(113).Type = "SCOPE"
        FT2KMenu(113).MenuItem = "Spectrum scope scan start frequency 24 MHz"
        FT2KMenu(113).Description = "Selects the scan start frequency of the FIX mode Spectrum Scope while monitoring on the 12 m amateur band"
        FT2KMenu(113).AvailableValue = "24.800 - 24.989 MHz (1 kHz/step)"
        FT2KMenu(113).FactoryPreset = "24.890 MHz"
        FT2KMenu(113).CatCmd = "113"
        FT2KMenu(113).CatP2Len = 1

        FT2KMenu(114).Type = "SCOPE"
        FT2KMenu(114).MenuItem = "Spectrum scope scan start frequency 28 MHz"
        FT2KMenu(114).Description = "Selects the scan start frequency of the FIX mode Spectrum Scope while monitoring on the 10 m amateur band"
        FT2KMenu(114).AvailableValue = "28.000 - 29.699 MHz (1 kHz/step)"
        FT2KMenu(114).FactoryPreset = "28.000 MHz"
        FT2KMenu(114).CatCmd = "114"
        FT2KMenu(114).CatP2Len = 1

        FT2KMenu(115).Type = "SCOPE"
        FT2KMenu(115).MenuItem = "Spectrum scope scan start frequency 50 MHz"
        FT2KMenu(115).Description = "Selects the scan start frequency of the FIX mode Spectrum Scope while monitoring on the 6 m amateur band"
        ' 50.000 to 53.999 gives 4000 settings, the widest scope range. The 28 MHz row gives 1700.
        FT2KMenu(115).AvailableValue = "50.000 - 53.999 MHz (1 kHz/step)"
        FT2KMenu(115).FactoryPreset = "50.000 MHz"
        FT2KMenu(115).CatCmd = "115"
        FT2KMenu(115).CatP2Len = 1

        ' TUNING spans rows 116 to 122, seven rows for dial steps, microphone key steps and the
        ' band-skip choice.
        FT2KMenu(116).Type = "TUNING"
        FT2KMenu(116).MenuItem = "Main tuning dial knob dialstep"
        FT2KMenu(116).Description = "Setting of the Main Tuning Dial knob’s tuning speed on the SSB, CW, and AM modes."
        ' Three steps in ascending order. The preset is the largest, 10 Hz, the last entry.
        FT2KMenu(116).AvailableValue = "1, 5, 10 Hz"
        FT2KMenu(116).FactoryPreset = "10 Hz"
        FT2KMenu(116).CatCmd = "116"
        FT2KMenu(116).CatP2Len = 1

        FT2KMenu(117).Type = "TUNING"
        FT2KMenu(117).MenuItem = "Main tuning dial knob cw fine tuning"
        FT2KMenu(117).Description = "Enabling/disabling of the Fine tuning speed in the CW mode." & vbCrLf _
        & "ENABLE: tuning in 1 Hz steps on the CW mode" & vbCrLf _
        & "DISABLE: tuning according to the steps determined via menu item 116 tun DIALSTEP"
        FT2KMenu(117).AvailableValue = "ENABLE, DISABLE"
        FT2KMenu(117).FactoryPreset = "DISABLE"
        FT2KMenu(117).CatCmd = "117"
        FT2KMenu(117).CatP2Len = 1

        FT2KMenu(118).Type = "TUNING"
        FT2KMenu(118).MenuItem = "Sub VFO-B knob MHz step"
        FT2KMenu(118).Description = "Selects the tuning steps for the [SUB VFO-B] knob when the [MHz] button is pressed."
        FT2KMenu(118).AvailableValue = "1 MHz, 0.1 MHz"
        FT2KMenu(118).FactoryPreset = "1 MHz"
        FT2KMenu(118).CatCmd = "118"
        FT2KMenu(118).CatP2Len = 1

        FT2KMenu(119).Type = "TUNING"
        FT2KMenu(119).MenuItem = "Microphone [UP]/[DOWN] key AM step"
        FT2KMenu(119).Description = "Selects the tuning steps for the microphone’s [UP]/[DWN] keys in the AM mode."
        ' The AM steps include 2.5 and 12.5, so these values must be read as decimals, not
        ' integers. The preset 5 kHz is entry 1, counting from 0.
        FT2KMenu(119).AvailableValue = "2.5, 5, 9, 10, 12.5 kHz"
        FT2KMenu(119).FactoryPreset = "5 kHz"
        FT2KMenu(119).CatCmd = "119"
        FT2KMenu(119).CatP2Len = 1

        FT2KMenu(120).Type = "TUNING"
        FT2KMenu(120).MenuItem = "Microphone [UP]/[DOWN] key FM step"
        FT2KMenu(120).Description = "Selects the tuning steps for the microphone’s [UP]/[DWN] keys in the FM mode"
        ' The FM steps include 6.25 and 12.5. The preset on the next line writes its unit "KHz"
        ' while this list uses "kHz", and its number, 5, is the first entry.
        FT2KMenu(120).AvailableValue = "5, 6.25, 10, 12.5, 25 kHz"
        FT2KMenu(120).FactoryPreset = "5 KHz"
        FT2KMenu(120).CatCmd = "120"
        FT2KMenu(120).CatP2Len = 1

        FT2KMenu(121).Type = "TUNING"
        FT2KMenu(121).MenuItem = "Main tuning dial knob dialstep FM mode"
        FT2KMenu(121).Description = "Setting of the Main Tuning Dial knob’s tuning speed in the FM mode."
        ' Only two choices, with the phrase "Hz per step" after the last one. The preset, 100, is
        ' the second entry.
        FT2KMenu(121).AvailableValue = "10, 100 Hz per step"
        FT2KMenu(121).FactoryPreset = "100 Hz per step"
        FT2KMenu(121).CatCmd = "121"
        FT2KMenu(121).CatP2Len = 1

        FT2KMenu(122).Type = "TUNING"
        FT2KMenu(122).MenuItem = "My Band select"
        FT2KMenu(122).Description = "Programs a band to be skipped while selecting bands using the [SUB VFO-B] knob."
        FT2KMenu(122).AvailableValue = "1.8 ~ 50, GE, AU"
        ' The preset "-" is a placeholder, not a value. Val("-") returns 0, which is no entry in
        ' the list, so code that reads presets as numbers has to special-case this row.
        FT2KMenu(122).FactoryPreset = "-"
        FT2KMenu(122).CatCmd = "122"
        FT2KMenu(122).CatP2Len = 1


        ' TX AUDIO spans rows 123 to 140, eighteen rows in two blocks of nine. Each block is three
        ' groups of centre frequency, gain and bandwidth, for the low, middle and high ranges.
        FT2KMenu(123).Type = "TX AUDIO"
        FT2KMenu(123).MenuItem = "Mic equalizer center frequency low range"
        FT2KMenu(123).Description = "Selects the center frequency of the lower range for the parametric microphone equalizer" & vbCrLf _
       & "OFF: the equalizer gain and Q-factor are set to factory defaults (flat)." & vbCrLf _
       & "100 ~ 700: center frequencies of 100 Hz ~ 700 Hz You may adjust the equalizer gain and Qfactor at this selected audio frequency via menu items 124 and 125"
        ' OFF plus 7 centres from 100 to 700 in 100 Hz steps gives 8 choices. This row separates
        ' OFF with a comma, while row 126 and later centre rows use a slash.
        FT2KMenu(123).AvailableValue = "OFF, 100 ~ 700 Hz (100 Hz/step)"
        FT2KMenu(123).FactoryPreset = "OFF"
        FT2KMenu(123).CatCmd = "123"
        FT2KMenu(123).CatP2Len = 1

        FT2KMenu(124).Type = "TX AUDIO"
        FT2KMenu(124).MenuItem = "Mic equalizer gain low range"
        FT2KMenu(124).Description = "Adjusts the equalizer gain of the low range of the parametric microphone equalizer."
        ' The gain runs from –10 to +10, with an en dash as the minus. The preset "+5" has a plus
        ' sign, and Val reads it as 5. Rows 127, 130, 133, 136 and 139 repeat this range and
        ' preset.
        FT2KMenu(124).AvailableValue = "–10 ~ +10"
        FT2KMenu(124).FactoryPreset = "+5"
        FT2KMenu(124).CatCmd = "124"
        FT2KMenu(124).CatP2Len = 1

        FT2KMenu(125).Type = "TX AUDIO"
        FT2KMenu(125).MenuItem = "Mic equalizer bandwidth low range"
        FT2KMenu(125).Description = "Adjusts the Q-factor of the low range of the parametric microphone equalizer."
        ' The Q-factor runs from 1 to 10, and the preset is the top value, 10. The same holds for
        ' all six bandwidth rows: 125, 128, 131, 134, 137 and 140.
        FT2KMenu(125).AvailableValue = "1 ~ 10"
        FT2KMenu(125).FactoryPreset = "10"
        FT2KMenu(125).CatCmd = "125"
        FT2KMenu(125).CatP2Len = 1

        FT2KMenu(126).Type = "TX AUDIO"
        FT2KMenu(126).MenuItem = "Mic equalizer center frequency middle range"
        ' Each centre-frequency row n names rows n+1 and n+2 as its gain and bandwidth, as this
        ' row names 127 and 128. Inserting a row inside a block would make those numbers point at
        ' the wrong rows.
        FT2KMenu(126).Description = "Selects the center frequency of the mid range for the parametric microphone equalizer" & vbCrLf _
        & "OFF: the equalizer gain and Q-factor are set to factory defaults (flat)." & vbCrLf _
        & "700 ~ 1500: center frequencies of 700 Hz ~ 1500 Hz You may adjust the equalizer gain and Qfactor at this selected audio frequency via menu items 127 and 128"
        ' 700 to 1500 in 100 Hz steps gives 9 centres, plus OFF makes 10 choices. Neighbouring
        ' ranges share their edges: 700 is also the top of the low range, and 1500 the bottom of
        ' the high range.
        FT2KMenu(126).AvailableValue = "OFF/700 ~ 1500 Hz (100 Hz/step)"
        FT2KMenu(126).FactoryPreset = "OFF"
        FT2KMenu(126).CatCmd = "126"
        FT2KMenu(126).CatP2Len = 1


        FT2KMenu(127).Type = "TX AUDIO"
        FT2KMenu(127).MenuItem = "Mic equalizer gain middle range"
        FT2KMenu(127).Description = "Adjusts the equalizer gain of the mid range of the parametric microphone equalizer."
        FT2KMenu(127).AvailableValue = "–10 ~ +10"
        FT2KMenu(127).FactoryPreset = "+5"
        FT2KMenu(127).CatCmd = "127"
        FT2KMenu(127).CatP2Len = 1

        FT2KMenu(128).Type = "TX AUDIO"
        FT2KMenu(128).MenuItem = "Mic equalizer bandwidth middle range"
        FT2KMenu(128).Description = "Adjusts the Q-factor of the mid range of the parametric microphone equalizer."
        FT2KMenu(128).AvailableValue = "1 ~ 10"
        FT2KMenu(128).FactoryPreset = "10"
        FT2KMenu(128).CatCmd = "128"
        FT2KMenu(128).CatP2Len = 1


        FT2KMenu(129).Type = "TX AUDIO"
        FT2KMenu(129).MenuItem = "Mic equalizer center frequency higher range"
        FT2KMenu(129).Description = "Selects the center frequency of the high range for the parametric microphone equalizer" & vbCrLf _
        & "OFF: the equalizer gain and Q-factor are set to factory defaults (flat)." & vbCrLf _
        & "1500 ~ 3200: center frequencies of 1500 Hz ~ 3200 Hz You may adjust the equalizer gain and Qfactor at this selected audio frequency via menu items 130 and 131"
        ' 1500 to 3200 in 100 Hz steps gives 18 centres, plus OFF makes 19 choices.
        FT2KMenu(129).AvailableValue = "OFF/1500 ~ 3200 Hz (100 Hz/step)"
        FT2KMenu(129).FactoryPreset = "OFF"
        FT2KMenu(129).CatCmd = "129"
        FT2KMenu(129).CatP2Len = 1


        FT2KMenu(130).Type = "TX AUDIO"
        FT2KMenu(130).MenuItem = "Mic equalizer gain high range"
        FT2KMenu(130).Description = "Adjusts the equalizer gain of the high range of the parametric microphone equalizer."
        FT2KMenu(130).AvailableValue = "–10 ~ +10"
        FT2KMenu(130).FactoryPreset = "+5"
        FT2KMenu(130).CatCmd = "130"
        FT2KMenu(130).CatP2Len = 1

        FT2KMenu(131).Type = "TX AUDIO"
        FT2KMenu(131).MenuItem = "Mic equalizer bandwidth high range"
        FT2KMenu(131).Description = "Adjusts the Q-factor of the high range of the parametric microphone equalizer."
        FT2KMenu(131).AvailableValue = "1 ~ 10"
        FT2KMenu(131).FactoryPreset = "10"
        FT2KMenu(131).CatCmd = "131"
        FT2KMenu(131).CatP2Len = 1

        ' Rows 132 to 140 repeat the Type and MenuItem text of rows 123 to 131 exactly. Only the
        ' Description differs, by adding "when the speech processor is activated". A lookup by
        ' Type and MenuItem cannot tell these rows apart, but a lookup by index can.
        FT2KMenu(132).Type = "TX AUDIO"
        FT2KMenu(132).MenuItem = "Mic equalizer center frequency low range"
        FT2KMenu(132).Description = "Selects the center frequency of the lower range for the parametric microphone equalizer when the speech processor is activated" & vbCrLf _
        & "OFF: the equalizer gain and Q-factor are set to factory defaults (flat)." & vbCrLf _
        & "100 ~ 700: center frequencies of 100 Hz ~ 700 Hz You may adjust the equalizer gain and Qfactor at this selected audio frequency via menu items 133 and 134"
        FT2KMenu(132).AvailableValue = "OFF/100 ~ 700 Hz (100 Hz/step)"
        FT2KMenu(132).FactoryPreset = "OFF"
        FT2KMenu(132).CatCmd = "132"
        FT2KMenu(132).CatP2Len = 1

        FT2KMenu(133).Type = "TX AUDIO"
        FT2KMenu(133).MenuItem = "Mic equalizer gain low range"
        FT2KMenu(133).Description = "Adjusts the equalizer gain of the low range of the parametric microphone equalizer when the speech processor is activated."
        FT2KMenu(133).AvailableValue = "–10 ~ +10"
        FT2KMenu(133).FactoryPreset = "+5"
        FT2KMenu(133).CatCmd = "133"
        FT2KMenu(133).CatP2Len = 1

        FT2KMenu(134).Type = "TX AUDIO"
        FT2KMenu(134).MenuItem = "Mic equalizer bandwidth low range"
        FT2KMenu(134).Description = "Adjusts the Q-factor of the low range of the parametric microphone equalizer when the speech processor is activated."
        FT2KMenu(134).AvailableValue = "1 ~ 10"
        FT2KMenu(134).FactoryPreset = "10"
        FT2KMenu(134).CatCmd = "134"
        FT2KMenu(134).CatP2Len = 1

        FT2KMenu(135).Type = "TX AUDIO"
        FT2KMenu(135).MenuItem = "Mic equalizer center frequency middle range"
        FT2KMenu(135).Description = "Selects the center frequency of the mid range for the parametric microphone equalizer when the speech processor is activated" & vbCrLf _
        & "OFF: the equalizer gain and Q-factor are set to factory defaults (flat)." & vbCrLf _
        & "700 ~ 1500: center frequencies of 700 Hz ~ 1500 Hz You may adjust the equalizer gain and Qfactor at this selected audio frequency via menu items 136 and 137"
        FT2KMenu(135).AvailableValue = "OFF/700 ~ 1500 Hz (100 Hz/step)"
        FT2KMenu(135).FactoryPreset = "OFF"
        FT2KMenu(135).CatCmd = "135"
        FT2KMenu(135).CatP2Len = 1


        FT2KMenu(136).Type = "TX AUDIO"
        FT2KMenu(136).MenuItem = "Mic equalizer gain middle range"
        FT2KMenu(136).Description = "Adjusts the equalizer gain of the mid range of the parametric microphone equalizer when the speech processor is activated."
        FT2KMenu(136).AvailableValue = "–10 ~ +10"
        FT2KMenu(136).FactoryPreset = "+5"
        FT2KMenu(136).CatCmd = "136"
        FT2KMenu(136).CatP2Len = 1

        FT2KMenu(137).Type = "TX AUDIO"
        FT2KMenu(137).MenuItem = "Mic equalizer bandwidth middle range"
        FT2KMenu(137).Description = "Adjusts the Q-factor of the mid range of the parametric microphone equalizer when the speech processor is activated."
        FT2KMenu(137).AvailableValue = "1 ~ 10"
        FT2KMenu(137).FactoryPreset = "10"
        FT2KMenu(137).CatCmd = "137"
        FT2KMenu(137).CatP2Len = 1


        FT2KMenu(138).Type = "TX AUDIO"
        FT2KMenu(138).MenuItem = "Mic equalizer center frequency higher range"
        FT2KMenu(138).Description = "Selects the center frequency of the high range for the parametric microphone equalizer when the speech processor is activated" & vbCrLf _
        & "OFF: the equalizer gain and Q-factor are set to factory defaults (flat)." & vbCrLf _
        & "1500 ~ 3200: center frequencies of 1500 Hz ~ 3200 Hz You may adjust the equalizer gain and Qfactor at this selected audio frequency via menu items 139 and 140"
        FT2KMenu(138).AvailableValue = "OFF/1500 ~ 3200 Hz (100 Hz/step)"
        FT2KMenu(138).FactoryPreset = "OFF"
        FT2KMenu(138).CatCmd = "138"
        FT2KMenu(138).CatP2Len = 1

        FT2KMenu(139).Type = "TX AUDIO"
        FT2KMenu(139).MenuItem = "Mic equalizer gain high range"
        FT2KMenu(139).Description = "Adjusts the equalizer gain of the high range of the parametric microphone equalizer when the speech processor is activated."
        FT2KMenu(139).AvailableValue = "–10 ~ +10"
        FT2KMenu(139).FactoryPreset = "+5"
        FT2KMenu(139).CatCmd = "139"
        FT2KMenu(139).CatP2Len = 1

        FT2KMenu(140).Type = "TX AUDIO"
        FT2KMenu(140).MenuItem = "Mic equalizer bandwidth high range"
        FT2KMenu(140).Description = "Adjusts the Q-factor of the high range of the parametric microphone equalizer when the speech processor is activated."
        FT2KMenu(140).AvailableValue = "1 ~ 10"
        FT2KMenu(140).FactoryPreset = "10"
        FT2KMenu(140).CatCmd = "140"
        FT2KMenu(140).CatP2Len = 1

        FT2KMenu(141).Type = "TX GENERAL"
        FT2KMenu(141).MenuItem = "BIAS"
        FT2KMenu(141).Description = "This Menu item does not work. Please do not change this setting !"
        ' AvailableValue and FactoryPreset are both the placeholder "-", so this row must not be
        ' parsed as a range or as a number.
        FT2KMenu(141).AvailableValue = "-"
        FT2KMenu(141).FactoryPreset = "-"
        FT2KMenu(141).CatCmd = "141"
        FT2KMenu(141).CatP2Len = 1

        FT2KMenu(142).Type = "TX GENERAL"
        FT2KMenu(142).MenuItem = "Maximum output power limit"
        FT2KMenu(142).Description = "Selects a maximum output power limit"
        ' Four power limits, and the preset is the largest, 100 W, the last entry. Row 145 repeats
        ' this list and preset.
        FT2KMenu(142).AvailableValue = "10, 20, 50, 100 W"
        FT2KMenu(142).FactoryPreset = "100 W"
        FT2KMenu(142).CatCmd = "142"
        FT2KMenu(142).CatP2Len = 1

        FT2KMenu(143).Type = "TX GENERAL"
        FT2KMenu(143).MenuItem = "RF power knob function"
        FT2KMenu(143).Description = "Configures the [RF PWR] knob" & vbCrLf _
        & "ALL: the [RF PWR] knob is enabled on all modes" & vbCrLf _
        & "CAR: the [RF PWR] knob is enabled in all modes except SSB. In this configuration, the SSB output power will be set to maximum, regardless of the [RF PWR] knob’s position"
        ' Two choices, and the preset ALL is the first.
        FT2KMenu(143).AvailableValue = "ALL, CAR"
        FT2KMenu(143).FactoryPreset = "ALL"
        FT2KMenu(143).CatCmd = "143"
        FT2KMenu(143).CatP2Len = 1

        FT2KMenu(144).Type = "TX GENERAL"
        FT2KMenu(144).MenuItem = "TX groung jack"
        FT2KMenu(144).Description = "Enables/Disables the TX GND jack on the rear panel"
        FT2KMenu(144).AvailableValue = "ENABLE, DISABLE"
        FT2KMenu(144).FactoryPreset = "DISABLE"
        FT2KMenu(144).CatCmd = "144"
        FT2KMenu(144).CatP2Len = 1

        FT2KMenu(145).Type = "TX GENERAL"
        FT2KMenu(145).MenuItem = "Tuner driveing power"
        FT2KMenu(145).Description = "Selects a maximum output power limit for driving the input circuit of an external linear RF amplifier while tuning (while using the Remote Control function of the linear RF amplifier)."
        FT2KMenu(145).AvailableValue = "10, 20, 50, 100 W"
        FT2KMenu(145).FactoryPreset = "100 W"
        FT2KMenu(145).CatCmd = "145"
        FT2KMenu(145).CatP2Len = 1

        FT2KMenu(146).Type = "TX GENERAL"
        FT2KMenu(146).MenuItem = "VOX operation"
        FT2KMenu(146).Description = "Selects the audio input source for triggering TX during VOX operation" & vbCrLf _
        & "nic(MIC): The VOX function will be activated by microphone audio input." & vbCrLf _
        & "DATA): The VOX function will be activated by data audio input."
        ' Two choices, and the preset Mic is the first.
        FT2KMenu(146).AvailableValue = "Mic, Data"
        FT2KMenu(146).FactoryPreset = "Mic"
        FT2KMenu(146).CatCmd = "146"
        FT2KMenu(146).CatP2Len = 1


        FT2KMenu(147).Type = "TX GENERAL"
        FT2KMenu(147).MenuItem = "Emergency channel"
        ' The space after "enabled." is the only separator before the next sentence. The vbCrLf
        ' pieces need no space because the line break separates them.
        FT2KMenu(147).Description = "Enables Tx/Rx operation on the Alaska Emergency Channel, 5167.5 kHz." & vbCrLf _
        & "When this Menu Item is set to ENABLE, the spot frequency of 5167.5 kHz will be enabled. " _
        & "The Alaska Emergency Channel will be found between the Memory channels(P-1 And 01 (or 1-01)" & vbCrLf _
      & "The use of this frequency is restricted to stations operating in or near Alaska, and only for emergency purposes (never for routine operations)."
        ' The preset DISABLE is the second entry, the same list and preset as row 144.
        FT2KMenu(147).AvailableValue = "ENABLE, DISABLE"
        FT2KMenu(147).FactoryPreset = "DISABLE"
        FT2KMenu(147).CatCmd = "147"
        FT2KMenu(147).CatP2Len = 1
        ' Rows from 160 on describe front-panel commands, not menu items, and their fields mean
        ' different things. CatCmd is the two-letter command, sometimes followed by selector
        ' digits. Description holds the parameter layout as P1, P2 tokens instead of prose.
        ' FactoryPreset is a complete command string, and in every panel row it starts with that
        ' row's CatCmd.
        FT2KMenu(160).Type = "PANEL"
        FT2KMenu(160).MenuItem = "Antenna tuner"
        ' The layout gives the two-letter command and then one token per parameter character, so 2
        ' + 3 = 5 characters. That matches both CatP2Len and the length of AC000.
        FT2KMenu(160).Description = "AC P1 P2 P3"
        ' Each of the 73 panel rows, 160 to 232, assigns an empty string here instead of leaving
        ' the field alone, so any text a slot held before the call is replaced.
        FT2KMenu(160).AvailableValue = ""
        FT2KMenu(160).FactoryPreset = "AC000"
        FT2KMenu(160).CatCmd = "AC"
        ' Unlike the menu rows, the width here counts the whole string, prefix included: AC000 is
        ' five characters.
        FT2KMenu(160).CatP2Len = 5
        FT2KMenu(161).Type = "PANEL"
        FT2KMenu(161).MenuItem = "AF gain main"
        FT2KMenu(161).Description = "AG P1 P2 P2 P2"
        FT2KMenu(161).AvailableValue = ""
        FT2KMenu(161).FactoryPreset = "AG0010"
        ' CatCmd includes the P1 selector digit. A search on the two letters "AG" alone matches
        ' both row 161 and row 162, so use the full CatCmd to tell the main row from the sub row.
        FT2KMenu(161).CatCmd = "AG0"
        FT2KMenu(161).CatP2Len = 6
        ' Main and sub rows share the two-letter command and differ only in the selector digit, 0
        ' for main and 1 for sub. AG0010 reads AG, P1 = 0, P2 = 010, which is six characters, the
        ' same as AG1000 for the sub row.
        FT2KMenu(162).Type = "PANEL"
        FT2KMenu(162).MenuItem = "AF gain sub"
        FT2KMenu(162).Description = "AG P1 P2 P2 P2"
        FT2KMenu(162).AvailableValue = ""
        FT2KMenu(162).FactoryPreset = "AG1000"
        FT2KMenu(162).CatCmd = "AG1"
        FT2KMenu(162).CatP2Len = 6
        FT2KMenu(163).Type = "PANEL"
        FT2KMenu(163).MenuItem = "Antenna number"
        FT2KMenu(163).Description = "AN P1 P2 P2"
        FT2KMenu(163).AvailableValue = ""
        FT2KMenu(163).FactoryPreset = "AN010"
        ' Only selector 0 has a row for AN. AN010 reads AN, P1 = 0, P2 = 10.
        FT2KMenu(163).CatCmd = "AN0"
        FT2KMenu(163).CatP2Len = 5
        FT2KMenu(164).Type = "PANEL"
        FT2KMenu(164).MenuItem = "Auto Notch"
        FT2KMenu(164).Description = "BC P1 P2"
        FT2KMenu(164).AvailableValue = ""
        ' BC00 reads BC, P1 = 0, P2 = 0, four characters in all.
        FT2KMenu(164).FactoryPreset = "BC00"
        FT2KMenu(164).CatCmd = "BC0"
        FT2KMenu(164).CatP2Len = 4
        FT2KMenu(165).Type = "PANEL"
        FT2KMenu(165).MenuItem = "Break in"
        FT2KMenu(165).Description = "BI P1"
        FT2KMenu(165).AvailableValue = ""
        ' BI has no selector digit, so CatCmd is the bare two letters and the preset adds one P1
        ' digit, BI0, three characters. CS, DS, FR, FS, FT, KR, LK, MS, MX, PR, RT, SF, TS, TX, VX
        ' and XT use the same three-character form.
        FT2KMenu(165).FactoryPreset = "BI0"
        FT2KMenu(165).CatCmd = "BI"
        FT2KMenu(165).CatP2Len = 3
        FT2KMenu(166).Type = "PANEL"
        FT2KMenu(166).MenuItem = "Manual notch on off"
        FT2KMenu(166).Description = "BP P1 P2 P3 P3 P3"
        FT2KMenu(166).AvailableValue = ""
        ' BP carries two selector digits in CatCmd, so BP00 and BP01 address two settings of one
        ' command. BP01200 reads BP, P1 = 0, P2 = 1, P3 = 200.
        FT2KMenu(166).FactoryPreset = "BP00000"
        FT2KMenu(166).CatCmd = "BP00"
        FT2KMenu(166).CatP2Len = 7
        FT2KMenu(167).Type = "PANEL"
        FT2KMenu(167).MenuItem = "Manual notch lvl"
        FT2KMenu(167).Description = "BP P1 P2 P3 P3 P3"
        FT2KMenu(167).AvailableValue = ""
        FT2KMenu(167).FactoryPreset = "BP01200"
        FT2KMenu(167).CatCmd = "BP01"
        FT2KMenu(167).CatP2Len = 7
        FT2KMenu(168).Type = "PANEL"
        FT2KMenu(168).MenuItem = "Ctcss tone main"
        FT2KMenu(168).Description = "CN P1 P2 P2"
        FT2KMenu(168).AvailableValue = ""
        ' CN000 reads CN, P1 = 0, P2 = 00. The next row, CN100, differs only in P1 = 1.
        FT2KMenu(168).FactoryPreset = "CN000"
        FT2KMenu(168).CatCmd = "CN0"
        FT2KMenu(168).CatP2Len = 5
        FT2KMenu(169).Type = "PANEL"
        FT2KMenu(169).MenuItem = "Ctcss tone sub"
        FT2KMenu(169).Description = "CN P1 P2 P2"
        FT2KMenu(169).AvailableValue = ""
        FT2KMenu(169).FactoryPreset = "CN100"
        FT2KMenu(169).CatCmd = "CN1"
        FT2KMenu(169).CatP2Len = 5
        FT2KMenu(170).Type = "PANEL"
        FT2KMenu(170).MenuItem = "Contour on off"
        FT2KMenu(170).Description = "CO P1 P2 P3 P3"
        FT2KMenu(170).AvailableValue = ""
        FT2KMenu(170).FactoryPreset = "CO0000"
        ' The layout matches BP, with two selector digits in CatCmd. CO0127 in the next row reads
        ' CO, P1 = 0, P2 = 1, P3 = 27.
        FT2KMenu(170).CatCmd = "CO00"
        FT2KMenu(170).CatP2Len = 6
        FT2KMenu(171).Type = "PANEL"
        FT2KMenu(171).MenuItem = "Contour LVL"
        FT2KMenu(171).Description = "CO P1 P2 P3 P3"
        FT2KMenu(171).AvailableValue = ""
        FT2KMenu(171).FactoryPreset = "CO0127"
        FT2KMenu(171).CatCmd = "CO01"
        FT2KMenu(171).CatP2Len = 6
        FT2KMenu(172).Type = "PANEL"
        FT2KMenu(172).MenuItem = "Cw spot"
        FT2KMenu(172).Description = "CS P1"
        FT2KMenu(172).AvailableValue = ""
        FT2KMenu(172).FactoryPreset = "CS0"
        FT2KMenu(172).CatCmd = "CS"
        FT2KMenu(172).CatP2Len = 3
        FT2KMenu(173).Type = "PANEL"
        FT2KMenu(173).MenuItem = "CTCSS enc main"
        FT2KMenu(173).Description = "CT P1 P2"
        FT2KMenu(173).AvailableValue = ""
        ' CT00 reads CT, P1 = 0, P2 = 0. The sub row, CT10, differs only in P1.
        FT2KMenu(173).FactoryPreset = "CT00"
        FT2KMenu(173).CatCmd = "CT0"
        FT2KMenu(173).CatP2Len = 4
        FT2KMenu(174).Type = "PANEL"
        FT2KMenu(174).MenuItem = "CTCSS enc sub"
        FT2KMenu(174).Description = "CT P1 P2"
        FT2KMenu(174).AvailableValue = ""
        FT2KMenu(174).FactoryPreset = "CT10"
        FT2KMenu(174).CatCmd = "CT1"
        FT2KMenu(174).CatP2Len = 4
        FT2KMenu(175).Type = "PANEL"
        FT2KMenu(175).MenuItem = "Dim lvl"
        FT2KMenu(175).Description = "DA P1 P1 P2 P2"
        FT2KMenu(175).AvailableValue = ""
        ' The layout pairs its tokens: DA0407 reads DA, then P1 P1 = 04, then P2 P2 = 07, which is
        ' six characters.
        FT2KMenu(175).FactoryPreset = "DA0407"
        FT2KMenu(175).CatCmd = "DA"
        FT2KMenu(175).CatP2Len = 6
        FT2KMenu(176).Type = "PANEL"
        FT2KMenu(176).MenuItem = "Dim switch"
        FT2KMenu(176).Description = "DS P1"
        FT2KMenu(176).AvailableValue = ""
        FT2KMenu(176).FactoryPreset = "DS0"
        FT2KMenu(176).CatCmd = "DS"
        FT2KMenu(176).CatP2Len = 3
        FT2KMenu(177).Type = "PANEL"
        FT2KMenu(177).MenuItem = "Freq VFO A"
        ' The eight P1 digits after the prefix in FA07000000 give Val 7000000. Row 178 uses the
        ' same eight digits for FB.
        FT2KMenu(177).Description = "FA P1 P1 P1 P1 P1 P1 P1 P1"
        FT2KMenu(177).AvailableValue = ""
        FT2KMenu(177).FactoryPreset = "FA07000000"
        FT2KMenu(177).CatCmd = "FA"
        ' FA followed by eight P1 digits gives the ten characters of FA07000000.
        FT2KMenu(177).CatP2Len = 10
        FT2KMenu(178).Type = "PANEL"
        FT2KMenu(178).MenuItem = "Freq VFO B"
        FT2KMenu(178).Description = "FB P1 P1 P1 P1 P1 P1 P1 P1"
        FT2KMenu(178).AvailableValue = ""
        FT2KMenu(178).FactoryPreset = "FB07000000"
        FT2KMenu(178).CatCmd = "FB"
        FT2KMenu(178).CatP2Len = 10
        FT2KMenu(179).Type = "PANEL"
        FT2KMenu(179).MenuItem = "Funct RX"
        FT2KMenu(179).Description = "FR P1"
        FT2KMenu(179).AvailableValue = ""
        ' Rows 179 to 181, FR, FS and FT, each carry a single P1 digit, and all three preset 0.
        FT2KMenu(179).FactoryPreset = "FR0"
        FT2KMenu(179).CatCmd = "FR"
        FT2KMenu(179).CatP2Len = 3
        FT2KMenu(180).Type = "PANEL"
        FT2KMenu(180).MenuItem = "Fast step"
        FT2KMenu(180).Description = "FS P1"
        FT2KMenu(180).AvailableValue = ""
        FT2KMenu(180).FactoryPreset = "FS0"
        FT2KMenu(180).CatCmd = "FS"
        FT2KMenu(180).CatP2Len = 3
        FT2KMenu(181).Type = "PANEL"
        FT2KMenu(181).MenuItem = "Funct TX"
        FT2KMenu(181).Description = "FT P1"
        FT2KMenu(181).AvailableValue = ""
        FT2KMenu(181).FactoryPreset = "FT0"
        FT2KMenu(181).CatCmd = "FT"
        FT2KMenu(181).CatP2Len = 3
        FT2KMenu(182).Type = "PANEL"
        FT2KMenu(182).MenuItem = "AGC function Main"
        FT2KMenu(182).Description = "GT P1 P2"
        FT2KMenu(182).AvailableValue = ""
        ' GT06 reads GT, P1 = 0, P2 = 6. GT16 in the next row keeps P2 = 6 and changes only P1.
        FT2KMenu(182).FactoryPreset = "GT06"
        FT2KMenu(182).CatCmd = "GT0"
        FT2KMenu(182).CatP2Len = 4
        FT2KMenu(183).Type = "PANEL"
        FT2KMenu(183).MenuItem = "AGC function Sub"
        FT2KMenu(183).Description = "GT P1 P2"
        FT2KMenu(183).AvailableValue = ""
        FT2KMenu(183).FactoryPreset = "GT16"
        FT2KMenu(183).CatCmd = "GT1"
        FT2KMenu(183).CatP2Len = 4
        FT2KMenu(184).Type = "PANEL"
        FT2KMenu(184).MenuItem = "IF shift"
        FT2KMenu(184).Description = "IS P1 +- P2 P2 P2 P2"
        FT2KMenu(184).AvailableValue = ""
        FT2KMenu(184).FactoryPreset = "IS0+0000"
        FT2KMenu(184).CatCmd = "IS0"
        ' The sign takes its own character between P1 and the four P2 digits: IS, 0, +, 0000 makes
        ' eight characters.
        FT2KMenu(184).CatP2Len = 8
        FT2KMenu(185).Type = "PANEL"
        FT2KMenu(185).MenuItem = "KEYER memory 1"
        ' The tokens run together and end in "..", so counting tokens does not give a width for
        ' the keyer memory rows as it does for most panel rows.
        FT2KMenu(185).Description = "KM P1 P2P2P2P2P2P2P2.."
        FT2KMenu(185).AvailableValue = ""
        ' The five keyer memory rows differ only in the memory digit of CatCmd and preset. Their
        ' preset ends in "}" rather than a digit, so code that treats presets as numbers cannot
        ' assume digits here.
        FT2KMenu(185).FactoryPreset = "KM1}"
        FT2KMenu(185).CatCmd = "KM1"
        ' 55 is the only panel width that differs from the length of its row's preset. Here "KM1}"
        ' has four characters, so code must not size these five rows from their preset.
        FT2KMenu(185).CatP2Len = 55
        FT2KMenu(186).Type = "PANEL"
        FT2KMenu(186).MenuItem = "KEYER memory 2"
        FT2KMenu(186).Description = "KM P1 P2P2P2P2P2P2P2.."
        FT2KMenu(186).AvailableValue = ""
        FT2KMenu(186).FactoryPreset = "KM2}"
        FT2KMenu(186).CatCmd = "KM2"
        FT2KMenu(186).CatP2Len = 55
        FT2KMenu(187).Type = "PANEL"
        FT2KMenu(187).MenuItem = "KEYER memory 3"
        FT2KMenu(187).Description = "KM P1 P2P2P2P2P2P2P2.."
        FT2KMenu(187).AvailableValue = ""
        FT2KMenu(187).FactoryPreset = "KM3}"
        FT2KMenu(187).CatCmd = "KM3"
        FT2KMenu(187).CatP2Len = 55
        FT2KMenu(188).Type = "PANEL"
        FT2KMenu(188).MenuItem = "KEYER memory 4"
        FT2KMenu(188).Description = "KM P1 P2P2P2P2P2P2P2.."
        FT2KMenu(188).AvailableValue = ""
        FT2KMenu(188).FactoryPreset = "KM4}"
        FT2KMenu(188).CatCmd = "KM4"
        FT2KMenu(188).CatP2Len = 55
        FT2KMenu(189).Type = "PANEL"
        FT2KMenu(189).MenuItem = "KEYER memory 5"
        FT2KMenu(189).Description = "KM P1 P2P2P2P2P2P2P2.."
        FT2KMenu(189).AvailableValue = ""
        FT2KMenu(189).FactoryPreset = "KM5}"
        FT2KMenu(189).CatCmd = "KM5"
        FT2KMenu(189).CatP2Len = 55
        FT2KMenu(190).Type = "PANEL"
        FT2KMenu(190).MenuItem = "Key pitch"
        FT2KMenu(190).Description = "KP P1 P1"
        FT2KMenu(190).AvailableValue = ""
        ' KP08 reads KP and then two P1 digits, 08, which Val reads as 8.
        FT2KMenu(190).FactoryPreset = "KP08"
        FT2KMenu(190).CatCmd = "KP"
        FT2KMenu(190).CatP2Len = 4
        FT2KMenu(191).Type = "PANEL"
        FT2KMenu(191).MenuItem = "Keyer on off"
        FT2KMenu(191).Description = "KR P1"
        FT2KMenu(191).AvailableValue = ""
        FT2KMenu(191).FactoryPreset = "KR0"
        FT2KMenu(191).CatCmd = "KR"
        FT2KMenu(191).CatP2Len = 3
        FT2KMenu(192).Type = "PANEL"
        FT2KMenu(192).MenuItem = "Keyer speer"
        FT2KMenu(192).Description = "KS P1 P1 P1"
        FT2KMenu(192).AvailableValue = ""
        ' KS020 carries three P1 digits, 020, which Val reads as 20.
        FT2KMenu(192).FactoryPreset = "KS020"
        FT2KMenu(192).CatCmd = "KS"
        FT2KMenu(192).CatP2Len = 5
        FT2KMenu(193).Type = "PANEL"
        FT2KMenu(193).MenuItem = "Lock"
        FT2KMenu(193).Description = "LK P1"
        FT2KMenu(193).AvailableValue = ""
        FT2KMenu(193).FactoryPreset = "LK0"
        FT2KMenu(193).CatCmd = "LK"
        FT2KMenu(193).CatP2Len = 3
        FT2KMenu(194).Type = "PANEL"
        FT2KMenu(194).MenuItem = "Memeory channel"
        FT2KMenu(194).Description = "MC P1 P1 P1"
        FT2KMenu(194).AvailableValue = ""
        ' MC001 carries three P1 digits, 001, which Val reads as 1.
        FT2KMenu(194).FactoryPreset = "MC001"
        FT2KMenu(194).CatCmd = "MC"
        FT2KMenu(194).CatP2Len = 5
        FT2KMenu(195).Type = "PANEL"
        FT2KMenu(195).MenuItem = "Mode A"
        FT2KMenu(195).Description = "MD P1 P2"
        FT2KMenu(195).AvailableValue = ""
        ' MD01 and MD11 share P2 = 1 and differ only in P1, 0 for Mode A and 1 for Mode B.
        FT2KMenu(195).FactoryPreset = "MD01"
        FT2KMenu(195).CatCmd = "MD0"
        FT2KMenu(195).CatP2Len = 4
        FT2KMenu(196).Type = "PANEL"
        FT2KMenu(196).MenuItem = "Mode B"
        FT2KMenu(196).Description = "MD P1 P2"
        FT2KMenu(196).AvailableValue = ""
        FT2KMenu(196).FactoryPreset = "MD11"
        FT2KMenu(196).CatCmd = "MD1"
        FT2KMenu(196).CatP2Len = 4
        FT2KMenu(197).Type = "PANEL"
        FT2KMenu(197).MenuItem = "Mic gain"
        ' The layout splits the three digits as two P1 and one P2, so MG060 reads MG, P1 = 06, P2
        ' = 0.
        FT2KMenu(197).Description = "MG P1 P1 P2"
        FT2KMenu(197).AvailableValue = ""
        FT2KMenu(197).FactoryPreset = "MG060"
        FT2KMenu(197).CatCmd = "MG"
        FT2KMenu(197).CatP2Len = 5
        FT2KMenu(198).Type = "PANEL"
        FT2KMenu(198).MenuItem = "Monotor on off"
        FT2KMenu(198).Description = "ML P1 P2 P2 P2"
        FT2KMenu(198).AvailableValue = ""
        ' Here the selector separates two different settings, on/off in ML0 and level in ML1,
        ' rather than main and sub, even though the layout matches AG.
        FT2KMenu(198).FactoryPreset = "ML0000"
        FT2KMenu(198).CatCmd = "ML0"
        FT2KMenu(198).CatP2Len = 6
        FT2KMenu(199).Type = "PANEL"
        FT2KMenu(199).MenuItem = "Monotor level"
        FT2KMenu(199).Description = "ML P1 P2 P2 P2"
        FT2KMenu(199).AvailableValue = ""
        FT2KMenu(199).FactoryPreset = "ML1000"
        FT2KMenu(199).CatCmd = "ML1"
        FT2KMenu(199).CatP2Len = 6
        FT2KMenu(200).Type = "PANEL"
        FT2KMenu(200).MenuItem = "Meter switch"
        FT2KMenu(200).Description = "MS P1"
        FT2KMenu(200).AvailableValue = ""
        ' MS2 presets the digit 2, while most single-digit presets, such as BI0 or LK0, are 0. SF7
        ' is the other exception.
        FT2KMenu(200).FactoryPreset = "MS2"
        FT2KMenu(200).CatCmd = "MS"
        FT2KMenu(200).CatP2Len = 3
        FT2KMenu(201).Type = "PANEL"
        FT2KMenu(201).MenuItem = "Mox set"
        FT2KMenu(201).Description = "MX P1"
        FT2KMenu(201).AvailableValue = ""
        FT2KMenu(201).FactoryPreset = "MX0"
        FT2KMenu(201).CatCmd = "MX"
        FT2KMenu(201).CatP2Len = 3
        FT2KMenu(202).Type = "PANEL"
        FT2KMenu(202).MenuItem = "Narrow Main"
        FT2KMenu(202).Description = "NA P1 P2"
        FT2KMenu(202).AvailableValue = ""
        FT2KMenu(202).FactoryPreset = "NA00"
        ' Rows 202 to 207 are three main and sub pairs, NA, NB and NL, each main row with selector
        ' 0 and each sub row with selector 1.
        FT2KMenu(202).CatCmd = "NA0"
        FT2KMenu(202).CatP2Len = 4
        FT2KMenu(203).Type = "PANEL"
        FT2KMenu(203).MenuItem = "Narrow Sub"
        FT2KMenu(203).Description = "NA P1 P2"
        FT2KMenu(203).AvailableValue = ""
        FT2KMenu(203).FactoryPreset = "NA10"
        FT2KMenu(203).CatCmd = "NA1"
        FT2KMenu(203).CatP2Len = 4
        FT2KMenu(204).Type = "PANEL"
        FT2KMenu(204).MenuItem = "NB on off Main"
        FT2KMenu(204).Description = "NB P1 P2"
        FT2KMenu(204).AvailableValue = ""
        FT2KMenu(204).FactoryPreset = "NB00"
        FT2KMenu(204).CatCmd = "NB0"
        FT2KMenu(204).CatP2Len = 4
        FT2KMenu(205).Type = "PANEL"
        FT2KMenu(205).MenuItem = "NB on off Sub"
        FT2KMenu(205).Description = "NB P1 P2"
        FT2KMenu(205).AvailableValue = ""
        FT2KMenu(205).FactoryPreset = "NB10"
        FT2KMenu(205).CatCmd = "NB1"
        FT2KMenu(205).CatP2Len = 4
        FT2KMenu(206).Type = "PANEL"
        FT2KMenu(206).MenuItem = "NB level Main"
        FT2KMenu(206).Description = "NL P1 P2 P2 P2"
        FT2KMenu(206).AvailableValue = ""
        FT2KMenu(206).FactoryPreset = "NL0000"
        FT2KMenu(206).CatCmd = "NL0"
        FT2KMenu(206).CatP2Len = 6
        FT2KMenu(207).Type = "PANEL"
        FT2KMenu(207).MenuItem = "NB level Sub"
        FT2KMenu(207).Description = "NL P1 P2 P2 P2"
        FT2KMenu(207).AvailableValue = ""
        FT2KMenu(207).FactoryPreset = "NL1000"
        FT2KMenu(207).CatCmd = "NL1"
        FT2KMenu(207).CatP2Len = 6
        FT2KMenu(208).Type = "PANEL"
        FT2KMenu(208).MenuItem = "NR Main"
        FT2KMenu(208).Description = "NR P1 P2"
        FT2KMenu(208).AvailableValue = ""
        ' NR has only a selector 0 row. NR00 reads NR, P1 = 0, P2 = 0.
        FT2KMenu(208).FactoryPreset = "NR00"
        FT2KMenu(208).CatCmd = "NR0"
        FT2KMenu(208).CatP2Len = 4
        FT2KMenu(209).Type = "PANEL"
        FT2KMenu(209).MenuItem = "OFFset rpt main"
        FT2KMenu(209).Description = "OS P1 P2"
        FT2KMenu(209).AvailableValue = ""
        ' OS00 and OS10 form a main and sub pair and differ only in P1.
        FT2KMenu(209).FactoryPreset = "OS00"
        FT2KMenu(209).CatCmd = "OS0"
        FT2KMenu(209).CatP2Len = 4
        FT2KMenu(210).Type = "PANEL"
        FT2KMenu(210).MenuItem = "OFFset rpt sub"
        FT2KMenu(210).Description = "OS P1 P2"
        FT2KMenu(210).AvailableValue = ""
        FT2KMenu(210).FactoryPreset = "OS10"
        FT2KMenu(210).CatCmd = "OS1"
        FT2KMenu(210).CatP2Len = 4
        FT2KMenu(211).Type = "PANEL"
        FT2KMenu(211).MenuItem = "Pre Amp"
        FT2KMenu(211).Description = "PA P1 P2"
        FT2KMenu(211).AvailableValue = ""
        FT2KMenu(211).FactoryPreset = "PA01"
        FT2KMenu(211).CatCmd = "PA0"
        FT2KMenu(211).CatP2Len = 4
        FT2KMenu(212).Type = "PANEL"
        FT2KMenu(212).MenuItem = "Power control"
        FT2KMenu(212).Description = "PC P1 P1 P1"
        FT2KMenu(212).AvailableValue = ""
        ' PC127 carries three P1 digits, which Val reads as 127. The next row, PL000, uses the
        ' same three-digit form with 0.
        FT2KMenu(212).FactoryPreset = "PC127"
        FT2KMenu(212).CatCmd = "PC"
        FT2KMenu(212).CatP2Len = 5
        FT2KMenu(213).Type = "PANEL"
        FT2KMenu(213).MenuItem = "Speech proc lvl"
        FT2KMenu(213).Description = "PL P1 P1 P1"
        FT2KMenu(213).AvailableValue = ""
        FT2KMenu(213).FactoryPreset = "PL000"
        FT2KMenu(213).CatCmd = "PL"
        FT2KMenu(213).CatP2Len = 5
        FT2KMenu(214).Type = "PANEL"
        FT2KMenu(214).MenuItem = "Speech proc on off"
        FT2KMenu(214).Description = "PR P1"
        FT2KMenu(214).AvailableValue = ""
        FT2KMenu(214).FactoryPreset = "PR0"
        FT2KMenu(214).CatCmd = "PR"
        FT2KMenu(214).CatP2Len = 3
        FT2KMenu(215).Type = "PANEL"
        FT2KMenu(215).MenuItem = "RF attenuator"
        FT2KMenu(215).Description = "RA P1 P2"
        FT2KMenu(215).AvailableValue = ""
        ' RA and RF each have only a selector 0 row, with four-character presets RA00 and RF00.
        FT2KMenu(215).FactoryPreset = "RA00"
        FT2KMenu(215).CatCmd = "RA0"
        FT2KMenu(215).CatP2Len = 4
        FT2KMenu(216).Type = "PANEL"
        FT2KMenu(216).MenuItem = "Roofing"
        FT2KMenu(216).Description = "RF P1 P2"
        FT2KMenu(216).AvailableValue = ""
        FT2KMenu(216).FactoryPreset = "RF00"
        FT2KMenu(216).CatCmd = "RF0"
        FT2KMenu(216).CatP2Len = 4
        FT2KMenu(217).Type = "PANEL"
        FT2KMenu(217).MenuItem = "RF Gain main"
        FT2KMenu(217).Description = "RG P1 P2 P2 P2"
        FT2KMenu(217).AvailableValue = ""
        ' RG0255 reads RG, P1 = 0, P2 = 255. The sub row, RG1255, keeps P2 = 255.
        FT2KMenu(217).FactoryPreset = "RG0255"
        FT2KMenu(217).CatCmd = "RG0"
        FT2KMenu(217).CatP2Len = 6
        FT2KMenu(218).Type = "PANEL"
        FT2KMenu(218).MenuItem = "RF Gain sub"
        FT2KMenu(218).Description = "RG P1 P2 P2 P2"
        FT2KMenu(218).AvailableValue = ""
        FT2KMenu(218).FactoryPreset = "RG1255"
        FT2KMenu(218).CatCmd = "RG1"
        FT2KMenu(218).CatP2Len = 6
        FT2KMenu(219).Type = "PANEL"
        FT2KMenu(219).MenuItem = "NOISE reduction lev"
        FT2KMenu(219).Description = "RL P1 P2 P2"
        FT2KMenu(219).AvailableValue = ""
        ' RL007 reads RL, P1 = 0, P2 = 07, which Val reads as 7.
        FT2KMenu(219).FactoryPreset = "RL007"
        FT2KMenu(219).CatCmd = "RL0"
        FT2KMenu(219).CatP2Len = 5
        FT2KMenu(220).Type = "PANEL"
        FT2KMenu(220).MenuItem = "Clar on off"
        FT2KMenu(220).Description = "RT P1"
        FT2KMenu(220).AvailableValue = ""
        FT2KMenu(220).FactoryPreset = "RT0"
        FT2KMenu(220).CatCmd = "RT"
        FT2KMenu(220).CatP2Len = 3
        FT2KMenu(221).Type = "PANEL"
        FT2KMenu(221).MenuItem = "CW breakin delay"
        FT2KMenu(221).Description = "SD P1 P1 P1 P1"
        FT2KMenu(221).AvailableValue = ""
        ' SD0020 carries four P1 digits, 0020, which Val reads as 20.
        FT2KMenu(221).FactoryPreset = "SD0020"
        FT2KMenu(221).CatCmd = "SD"
        FT2KMenu(221).CatP2Len = 6
        FT2KMenu(222).Type = "PANEL"
        FT2KMenu(222).MenuItem = "Knob B function"
        FT2KMenu(222).Description = "SF P1"
        FT2KMenu(222).AvailableValue = ""
        ' SF7 carries one P1 digit, 7.
        FT2KMenu(222).FactoryPreset = "SF7"
        FT2KMenu(222).CatCmd = "SF"
        FT2KMenu(222).CatP2Len = 3
        FT2KMenu(223).Type = "PANEL"
        FT2KMenu(223).MenuItem = "IF width"
        FT2KMenu(223).Description = "SH P1 P2 P2"
        FT2KMenu(223).AvailableValue = ""
        ' SH016 reads SH, P1 = 0, P2 = 16.
        FT2KMenu(223).FactoryPreset = "SH016"
        FT2KMenu(223).CatCmd = "SH0"
        FT2KMenu(223).CatP2Len = 5
        FT2KMenu(224).Type = "PANEL"
        FT2KMenu(224).MenuItem = "Squelch lvl Main"
        FT2KMenu(224).Description = "SQ P1 P2 P2 P2"
        FT2KMenu(224).AvailableValue = ""
        ' SQ0000 and SQ1000 form a main and sub pair with P2 = 000 in both.
        FT2KMenu(224).FactoryPreset = "SQ0000"
        FT2KMenu(224).CatCmd = "SQ0"
        FT2KMenu(224).CatP2Len = 6
        FT2KMenu(225).Type = "PANEL"
        FT2KMenu(225).MenuItem = "Squelch lvl Sub"
        FT2KMenu(225).Description = "SQ P1 P2 P2 P2"
        FT2KMenu(225).AvailableValue = ""
        FT2KMenu(225).FactoryPreset = "SQ1000"
        FT2KMenu(225).CatCmd = "SQ1"
        FT2KMenu(225).CatP2Len = 6
        FT2KMenu(226).Type = "PANEL"
        FT2KMenu(226).MenuItem = "TX watch"
        FT2KMenu(226).Description = "TS P1"
        FT2KMenu(226).AvailableValue = ""
        FT2KMenu(226).FactoryPreset = "TS0"
        FT2KMenu(226).CatCmd = "TS"
        FT2KMenu(226).CatP2Len = 3
        FT2KMenu(227).Type = "PANEL"
        FT2KMenu(227).MenuItem = "TX set"
        FT2KMenu(227).Description = "TX P1"
        FT2KMenu(227).AvailableValue = ""
        FT2KMenu(227).FactoryPreset = "TX0"
        FT2KMenu(227).CatCmd = "TX"
        FT2KMenu(227).CatP2Len = 3
        FT2KMenu(228).Type = "PANEL"
        FT2KMenu(228).MenuItem = "VOX delay"
        FT2KMenu(228).Description = "VD P1 P1 P1 P1"
        FT2KMenu(228).AvailableValue = ""
        ' VD0000 carries four P1 digits, all zero.
        FT2KMenu(228).FactoryPreset = "VD0000"
        FT2KMenu(228).CatCmd = "VD"
        FT2KMenu(228).CatP2Len = 6
        FT2KMenu(229).Type = "PANEL"
        FT2KMenu(229).MenuItem = "VRF filter"
        ' The layout has four tokens, but VF000000 has six characters after VF, and CatP2Len is 8,
        ' the length of the preset. For this row the width follows the preset, not the token
        ' count.
        FT2KMenu(229).Description = "VF P1 P2 P3 P4"
        FT2KMenu(229).AvailableValue = ""
        FT2KMenu(229).FactoryPreset = "VF000000"
        FT2KMenu(229).CatCmd = "VF0"
        FT2KMenu(229).CatP2Len = 8
        FT2KMenu(230).Type = "PANEL"
        FT2KMenu(230).MenuItem = "VOX gain"
        FT2KMenu(230).Description = "VG P1 P1 P1"
        FT2KMenu(230).AvailableValue = ""
        ' VG000 carries three P1 digits, all zero, five characters like PL000 and KS020.
        FT2KMenu(230).FactoryPreset = "VG000"
        FT2KMenu(230).CatCmd = "VG"
        FT2KMenu(230).CatP2Len = 5
        FT2KMenu(231).Type = "PANEL"
        FT2KMenu(231).MenuItem = "VOX status"
        FT2KMenu(231).Description = "VX P1"
        FT2KMenu(231).AvailableValue = ""
        FT2KMenu(231).FactoryPreset = "VX0"
        FT2KMenu(231).CatCmd = "VX"
        FT2KMenu(231).CatP2Len = 3
        ' Index 232 is the highest one written. Panel rows run in alphabetical order of their
        ' two-letter command, from AC at 160 to XT at 232, so a new command slots in by that
        ' order, and any index past 232 also has to lie inside the bounds of FT2KMenu.
        FT2KMenu(232).Type = "PANEL"
        FT2KMenu(232).MenuItem = "TX clar"
        FT2KMenu(232).Description = "XT P1"
        FT2KMenu(232).AvailableValue = ""
        FT2KMenu(232).FactoryPreset = "XT0"
        FT2KMenu(232).CatCmd = "XT"
        FT2KMenu(232).CatP2Len = 3
    End Sub

End Class
