Option Strict Off
Option Explicit On

Imports System.IO

Partial Public Class Form3
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs once when the form loads, in a fixed order. It hides the working controls, fills
    ''' objDataSet16 and reads the first line of all.dat into TextBox5. When editrest is empty, it
    ''' draws a number from 1 to 1000, saves it as a new Tabella1 row and reads the file again. That
    ''' number selects one literal string into TextBox4. If TextBox4 equals the file line, Label3
    ''' and two link labels are shown; otherwise a row count above 50 from the Oggetto fill opens
    ''' Info and closes this form.
    ''' </summary>
    Private Sub Form3_Load(ByVal sender As System.Object, ByVal e As _
         System.EventArgs) Handles MyBase.Load
        ' Label3, LinkLabel14 and LinkLabel15 start hidden because the only code in this method
        ' that shows them is the branch taken when the file line equals the looked-up string.
        ' LinkLabel10 to 12 keep their designer state until that same branch hides them.
        Label3.Visible = False

        LinkLabel14.Visible = False

        LinkLabel15.Visible = False

        ' TextBox1 through TextBox5 hold the drawn number, the lookup key, the looked-up string
        ' and the file line as hidden working values. Later code still reads and writes their Text
        ' while they are hidden, so hiding them only keeps these values off screen for the whole
        ' load.
        TextBox1.Hide()

        TextBox2.Hide()

        TextBox3.Hide()

        TextBox4.Hide()

        TextBox5.Hide()

        ' editrest is hidden like the text boxes above, but every later step depends on its Text.
        ' It decides whether a new number is drawn, is written to the database, is copied into
        ' TextBox3 for the lookup and is embedded in Label1.
        editrest.Hide()
        'INPUT DA FILE VARCHAR

        Try

            ' This fill runs through the third adapter before a new row is added at the insert
            ' step. A failure is only reported in a message box and the load carries on, so NewRow
            ' and Update below still run against whatever objDataSet16 holds at that point.
            OleDbDataAdapter3.Fill(objDataSet16)

        Catch ex As Exception

            ' Only the exception text is shown and nothing is undone, so execution resumes at the
            ' file read below.
            MessageBox.Show(ex.Message)

        End Try

        ' This read is not inside a Try, unlike the reread further down, so a missing file or
        ' folder, or an open that is refused, raises out of the Load handler and none of the later
        ' steps run. The path is absolute, so the file must exist at exactly that location on the
        ' machine.
        Dim objReader As StreamReader = New StreamReader("C:\Allstore\bin\all.dat")

        ' Only the first line is used. ReadLine strips the line terminator, so a file that ends in
        ' a newline still yields the bare text. Spaces or other characters on that line stay part
        ' of the value and count in the exact comparison at the end of the method.
        TextBox5.Text = objReader.ReadLine


        ' Closing right after the single read releases the file handle before the same file is
        ' opened again in the new-number branch.
        objReader.Close()
        ' An empty editrest is the only case in which a number is drawn and stored. When editrest
        ' already holds text, no number is drawn, no row is inserted and the file is not reread.
        ' The existing text then goes straight into TextBox3 and the lookup below.
        If editrest.Text = "" Then
            ' Randomize with no argument seeds the Rnd generator from the system timer. Without
            ' it, Rnd would return the same sequence on every run, so each load would draw the
            ' same number.
            Randomize()


            Dim RndNumToDisplay As Integer

            ' Rnd returns a value from 0 up to but not including 1, so 1000 * Rnd() lies from 0 to
            ' just under 1000. Adding 1 gives 1 to just under 1001, and Int truncates that to a
            ' whole number from 1 to 1000, the range the lookup keys below cover. Example: Rnd() =
            ' 0.4567 gives 456.7 + 1 = 457.7, and Int yields 457.
            RndNumToDisplay = Int((1000 * Rnd()) + 1)
            ' With Option Strict Off the Integer is converted implicitly to its decimal text, with
            ' no leading zeros or spaces. That is the same form the lookup keys use, so 457
            ' becomes "457".
            TextBox1.Text = RndNumToDisplay
            ' AppendText adds to whatever editrest holds. It is reached only when editrest is
            ' empty, so the result equals TextBox1's text, for example "457". From here on
            ' editrest, not TextBox1, is the source for the new row, the lookup and Label1.
            editrest.AppendText(TextBox1.Text)
            'INSERIMENTO DB

            Dim objDataRow As DataRow
            ' NewRow builds a detached row with the columns of Tabella1. The row is not part of
            ' the table and is not saved until it is added below.
            objDataRow = objDataSet16.Tabella1.NewRow

            ' The rest column receives the number as text, the same string that is later copied
            ' into TextBox3. On this path the stored value and the lookup key are therefore always
            ' identical.
            objDataRow("rest") = editrest.Text


            ' Adding the row gives it the Added state, which is the state the adapter's Update
            ' looks for when it decides which rows to insert.
            objDataSet16.Tabella1.Rows.Add(objDataRow)


            Try

                ' Update sends each Added row in Tabella1 to the data source through the adapter's
                ' insert command. On success it accepts the row, so the row is not sent again. On
                ' this path only one new row is created per load.
                OleDbDataAdapter3.Update(objDataSet16, "Tabella1")

            Catch ex As Exception

                ' On failure the row stays in the data set with its Added state, and the drawn
                ' number is still used for the lookup. The rest of this load therefore behaves the
                ' same whether or not the database write succeeded.
                MessageBox.Show(ex.Message)

            End Try

            'FINE INSERIMENTO DB

            Try


                ' The file is opened a second time after the database work, and TextBox5 is
                ' overwritten with its first line again, so a change to that line made between the
                ' two reads is picked up. This read is guarded, so a failure here shows a message
                ' and leaves the first read's value in TextBox5.
                Dim objReader3 As StreamReader = New StreamReader("C:\Allstore\bin\all.dat")

                TextBox5.Text = objReader3.ReadLine


                ' Close is reached only when ReadLine succeeds. When it is reached, the handle is
                ' released before the comparison that uses TextBox5.
                objReader3.Close()
            Catch ex As Exception

                ' A failing second read does not stop the load; the lookup and the final
                ' comparison still use the value from the first read.
                MessageBox.Show(ex.Message)

            End Try
        Else

        End If


        ' AppendText concatenates editrest onto anything already in TextBox3. With TextBox3 empty,
        ' "457" becomes "457", but if TextBox3 held "1" the result would be "1457", which selects
        ' no entry. Every key in the chain below is compared against this text.
        TextBox3.AppendText(editrest.Text)

        ' Each key is tested by a separate If rather than ElseIf, so all the comparisons run on
        ' every load even after a match. The keys are distinct, so at most one assignment fires
        ' and the order of the blocks does not change the result. The test is an exact text match
        ' under the default binary compare, so "457" matches but "0457", " 457" and "457 " match
        ' nothing.
        If TextBox3.Text = "1" Then
            ' Each matching branch replaces TextBox4's whole text instead of appending to it.
            ' TextBox4 therefore ends up holding exactly one entry's string, which is what the
            ' test against the file line compares.
            TextBox4.Text = "6TM5A4B8H1YP3KL4537Z"
        End If
        ' Keys "1" to "9" are single digits. The draw produces them only when 1000 * Rnd() is
        ' below 9, that is when Rnd() is below 0.009, so each of these keys has the same
        ' one-in-a-thousand chance as the wider keys.
        If TextBox3.Text = "2" Then
            TextBox4.Text = "5B355C35UVYS64A3K7BP"
        End If
        If TextBox3.Text = "3" Then
            TextBox4.Text = "T699JAK4Y8B5O107X0OI"
        End If
        If TextBox3.Text = "4" Then
            TextBox4.Text = "Z146Z3QT65G5Z39VA7AI"
        End If
        If TextBox3.Text = "5" Then
            TextBox4.Text = "2B3M0442P92PV65DLNBO"
        End If
        If TextBox3.Text = "6" Then
            TextBox4.Text = "J3Z1LI4R6PJ43529X8GQ"
        End If
        If TextBox3.Text = "7" Then
            TextBox4.Text = "8P91OE886340YRULW0BH"
        End If
        If TextBox3.Text = "8" Then
            TextBox4.Text = "8JB0463Y248SGAQ0X9TF"
        End If
        If TextBox3.Text = "9" Then
            TextBox4.Text = "OI7MQFZ174YK93XX2869"
        End If
        ' Key "10" is the first two-digit key. An Rnd() from 0.009 up to but not including 0.010
        ' gives 9.x + 1 = 10.x, which truncates to 10.
        If TextBox3.Text = "10" Then
            TextBox4.Text = "U1817E6E0C942QI5RXL"
        End If
        If TextBox3.Text = "11" Then
            TextBox4.Text = "E85UN20O5BS7VGJ2163"
        End If
        If TextBox3.Text = "12" Then
            TextBox4.Text = "T02298V3FGEXLU713I3"
        End If
        If TextBox3.Text = "13" Then
            TextBox4.Text = "I01J77H2Q4SJQ41ZS16"
        End If
        If TextBox3.Text = "14" Then
            TextBox4.Text = "YXDUT0O1O1J8T80I210"
        End If
        If TextBox3.Text = "15" Then
            TextBox4.Text = "1JN7Z0V7O7E3II56V46"
        End If
        If TextBox3.Text = "16" Then
            TextBox4.Text = "4SFH1P7PM98999U6V3Y"
        End If
        If TextBox3.Text = "17" Then
            TextBox4.Text = "M56P45T2XD03J0K3PHL"
        End If
        If TextBox3.Text = "18" Then
            TextBox4.Text = "OV0NNM444G6G137CX8R"
        End If
        If TextBox3.Text = "19" Then
            TextBox4.Text = "833MIOG5MQ210DI044O"
        End If
        If TextBox3.Text = "20" Then
            TextBox4.Text = "H12IZ7I2854JJ9DT97R"
        End If
        If TextBox3.Text = "21" Then
            TextBox4.Text = "9V60ZA6W29DX7Q5R1K4"
        End If
        If TextBox3.Text = "22" Then
            TextBox4.Text = "K35L4I43GM7D9TSS73D"
        End If
        If TextBox3.Text = "23" Then
            TextBox4.Text = "C9R60J0Z026TDVH25W8"
        End If
        If TextBox3.Text = "24" Then
            TextBox4.Text = "1SRS2C7I129R3EFE075"
        End If
        If TextBox3.Text = "25" Then
            TextBox4.Text = "QAR7SQ14BWA67F22Q04"
        End If
        If TextBox3.Text = "26" Then
            TextBox4.Text = "D2TQO915OI4N8FW2996"
        End If
        If TextBox3.Text = "27" Then
            TextBox4.Text = "SV9D0R0U16D71L179IB"
        End If
        If TextBox3.Text = "28" Then
            TextBox4.Text = "2OKJ03H2VH005HW3ML8"
        End If
        If TextBox3.Text = "29" Then
            TextBox4.Text = "O381N214ZKN5M6AAH59"
        End If
        If TextBox3.Text = "30" Then
            TextBox4.Text = "C26Y003700PC7AJTRT8"
        End If
        If TextBox3.Text = "31" Then
            TextBox4.Text = "7R69WK5MFC5B1155YGH"
        End If
        If TextBox3.Text = "32" Then
            TextBox4.Text = "Z9M672Q4DDT2F8UY410"
        End If
        If TextBox3.Text = "33" Then
            TextBox4.Text = "8I9RZCJEG9L62932L9U"
        End If
        If TextBox3.Text = "34" Then
            TextBox4.Text = "9T08RD176Z1DR3PZ3H0"
        End If
        If TextBox3.Text = "35" Then
            TextBox4.Text = "18622J9GG14AZJK4C8L"
        End If
        If TextBox3.Text = "36" Then
            TextBox4.Text = "FAWR24F45AQ044305XJ"
        End If
        If TextBox3.Text = "37" Then
            TextBox4.Text = "0M95U6QY0JW086KOI48"
        End If
        If TextBox3.Text = "38" Then
            TextBox4.Text = "ER8FQ6E00L54S871LZU"
        End If
        If TextBox3.Text = "39" Then
            TextBox4.Text = "8J10BN88R5HI5G69ABS"
        End If
        If TextBox3.Text = "40" Then
            TextBox4.Text = "7C8M0T279EUR5R58AK3"
        End If
        If TextBox3.Text = "41" Then
            TextBox4.Text = "85KM8UI18AI63ZWI748"
        End If
        If TextBox3.Text = "42" Then
            TextBox4.Text = "00SHBSQX4D9906T51SY"
        End If
        If TextBox3.Text = "43" Then
            TextBox4.Text = "7AA6T6E24QJ0HLBM330"
        End If
        If TextBox3.Text = "44" Then
            TextBox4.Text = "02Z8T7Q3UU5K2A4BW2G"
        End If
        If TextBox3.Text = "45" Then
            TextBox4.Text = "1IJ16Z67Q9DUDR1V49C"
        End If
        If TextBox3.Text = "46" Then
            TextBox4.Text = "590NKPQ0M198Z6E35FS"
        End If
        If TextBox3.Text = "47" Then
            TextBox4.Text = "Q306COSH650VFLSA494"
        End If
        If TextBox3.Text = "48" Then
            TextBox4.Text = "AZ4QWV64BV94V256B10"
        End If
        If TextBox3.Text = "49" Then
            TextBox4.Text = "69Z47EBXTI1E8449XAJ"
        End If
        If TextBox3.Text = "50" Then
            TextBox4.Text = "0H8Y821V1CVTL51IWQ4"
        End If
        ' Both sides of each test are strings, so no numeric conversion happens even with Option
        ' Strict Off. A key written as "51.0" or "051" would be a different text and would not
        ' match.
        If TextBox3.Text = "51" Then
            TextBox4.Text = "I469B7VLIHW3243M2MG"
        End If
        If TextBox3.Text = "52" Then
            TextBox4.Text = "U46CHZOVAJ10L1212O7"
        End If
        If TextBox3.Text = "53" Then
            TextBox4.Text = "W624Y9Y0PT352IBOZ15"
        End If
        If TextBox3.Text = "54" Then
            TextBox4.Text = "T9377XG8PB5DTHX544M"
        End If
        If TextBox3.Text = "55" Then
            TextBox4.Text = "2H348Y0Z9R5PU9IAE2N"
        End If
        If TextBox3.Text = "56" Then
            TextBox4.Text = "47K6605Q93F8L5IDDFB"
        End If
        If TextBox3.Text = "57" Then
            TextBox4.Text = "45XA3QVO9N0Q74Z30LC"
        End If
        If TextBox3.Text = "58" Then
            TextBox4.Text = "23609CA8U3K1FN6B2JF"
        End If
        If TextBox3.Text = "59" Then
            TextBox4.Text = "P51G7E0CJ75932XUZ6R"
        End If
        If TextBox3.Text = "60" Then
            TextBox4.Text = "L27VW9M7GY50QF05NG1"
        End If
        If TextBox3.Text = "61" Then
            TextBox4.Text = "88N8D26ZMDM6C91A7OH"
        End If
        If TextBox3.Text = "62" Then
            TextBox4.Text = "YT8J082Y4YIB4040NWT"
        End If
        If TextBox3.Text = "63" Then
            TextBox4.Text = "GC4741C5YZNJC2N1476"
        End If
        If TextBox3.Text = "64" Then
            TextBox4.Text = "N573C6DQZ8Z66HV45CV"
        End If
        If TextBox3.Text = "65" Then
            TextBox4.Text = "23BG79K8DA75H06A1OU"
        End If
        If TextBox3.Text = "66" Then
            TextBox4.Text = "314353IM9IJFE27KG3W"
        End If
        If TextBox3.Text = "67" Then
            TextBox4.Text = "UGOHJC1QC3575S520G8"
        End If
        If TextBox3.Text = "68" Then
            TextBox4.Text = "C23M5C6856A03M9XXHU"
        End If
        If TextBox3.Text = "69" Then
            TextBox4.Text = "V4Y671IOT1I4G360O1W"
        End If
        If TextBox3.Text = "70" Then
            TextBox4.Text = "1U04G0HVK15860ONXS3"
        End If
        If TextBox3.Text = "71" Then
            TextBox4.Text = "87ZDCHZA721WU10U9U5"
        End If
        If TextBox3.Text = "72" Then
            TextBox4.Text = "6B60HK37U39LA1EGY8S"
        End If
        If TextBox3.Text = "73" Then
            TextBox4.Text = "1O1V5WRYCP6M35S8L44"
        End If
        If TextBox3.Text = "74" Then
            TextBox4.Text = "O5F1J8UOK20H7PJX515"
        End If
        If TextBox3.Text = "75" Then
            TextBox4.Text = "06N9IW20L06TW29GAZU"
        End If
        If TextBox3.Text = "76" Then
            TextBox4.Text = "27LOSL8VXSH594777QF"
        End If
        If TextBox3.Text = "77" Then
            TextBox4.Text = "0P0XEDTMI603164JS7P"
        End If
        If TextBox3.Text = "78" Then
            TextBox4.Text = "EZ36LQ0R40OE2DDF323"
        End If
        If TextBox3.Text = "79" Then
            TextBox4.Text = "1VI099K8600MDV31PVV"
        End If
        If TextBox3.Text = "80" Then
            TextBox4.Text = "9PD9FB0O89T3S7IHP29"
        End If
        If TextBox3.Text = "81" Then
            TextBox4.Text = "40TXNS8H4D775WD167R"
        End If
        If TextBox3.Text = "82" Then
            TextBox4.Text = "04853NH071MZWQWD9V1"
        End If
        If TextBox3.Text = "83" Then
            TextBox4.Text = "S5O4932VWU894W1D3PT"
        End If
        If TextBox3.Text = "84" Then
            TextBox4.Text = "QBG04V3TT8K065PEM48"
        End If
        If TextBox3.Text = "85" Then
            TextBox4.Text = "R1NI5N715W3RZE30O04"
        End If
        If TextBox3.Text = "86" Then
            TextBox4.Text = "38980L7RL34ULDX9LBY"
        End If
        If TextBox3.Text = "87" Then
            TextBox4.Text = "42W8V2C1C8XK5E32EJF"
        End If
        If TextBox3.Text = "88" Then
            TextBox4.Text = "IXN339203F7PHEK48D5"
        End If
        If TextBox3.Text = "89" Then
            TextBox4.Text = "5UUK6WHN1N898702SQ4"
        End If
        If TextBox3.Text = "90" Then
            TextBox4.Text = "EZY67C68VQW389H1DD3"
        End If
        If TextBox3.Text = "91" Then
            TextBox4.Text = "Z4V7801772GMOHIY3LA"
        End If
        If TextBox3.Text = "92" Then
            TextBox4.Text = "K85700ANE512VKZ5Y0N"
        End If
        If TextBox3.Text = "93" Then
            TextBox4.Text = "L7S89LLPTP3D35226N9"
        End If
        If TextBox3.Text = "94" Then
            TextBox4.Text = "6F14JEMV11UPEQ8X385"
        End If
        If TextBox3.Text = "95" Then
            TextBox4.Text = "D4KL10QX5623DZM06MB"
        End If
        If TextBox3.Text = "96" Then
            TextBox4.Text = "DAT048GIR381F57LT5Y"
        End If
        If TextBox3.Text = "97" Then
            TextBox4.Text = "YD082BVHX1I80833NK7"
        End If
        If TextBox3.Text = "98" Then
            TextBox4.Text = "K1782412JQAC8XRTH7B"
        End If
        If TextBox3.Text = "99" Then
            TextBox4.Text = "4896P32O6DUE3N1YMEG"
        End If
        ' Key "100" is the first three-digit key. It is reached when Rnd() lies from 0.099 up to
        ' but not including 0.100, giving 99.x + 1 = 100.x and 100 after truncation.
        If TextBox3.Text = "100" Then
            TextBox4.Text = "F0PAZ6I781Z6N195J0K"
        End If
        If TextBox3.Text = "101" Then
            TextBox4.Text = "S2C0812597WTZII5D5X"
        End If
        If TextBox3.Text = "102" Then
            TextBox4.Text = "255QR02RVQ0XXK3LZ39"
        End If
        If TextBox3.Text = "103" Then
            TextBox4.Text = "98JDXNO07E61UMJ087T"
        End If
        If TextBox3.Text = "104" Then
            TextBox4.Text = "8RJN2L16AME5LY64190"
        End If
        If TextBox3.Text = "105" Then
            TextBox4.Text = "XKHJILS566V824G64F3"
        End If
        If TextBox3.Text = "106" Then
            TextBox4.Text = "223Y9Q1516UXGN3HKFZ"
        End If
        If TextBox3.Text = "107" Then
            TextBox4.Text = "RJJI908M33H2U4XC4P0"
        End If
        If TextBox3.Text = "108" Then
            TextBox4.Text = "LVJH1LBFB957P0470X1"
        End If
        If TextBox3.Text = "109" Then
            TextBox4.Text = "573LAKXDB80NX2N2A21"
        End If
        If TextBox3.Text = "110" Then
            TextBox4.Text = "19MSIM62K8SF2515O7Q"
        End If
        If TextBox3.Text = "111" Then
            TextBox4.Text = "7R8ENC48U0RI58VV202"
        End If
        If TextBox3.Text = "112" Then
            TextBox4.Text = "3752PGJ6J4JA11A75YI"
        End If
        If TextBox3.Text = "113" Then
            TextBox4.Text = "84N6HXV6H9YQX1A6R64"
        End If
        If TextBox3.Text = "114" Then
            TextBox4.Text = "JPWW91J78113FOVV791"
        End If
        If TextBox3.Text = "115" Then
            TextBox4.Text = "Y0P2551W1FL9XWQQ77T"
        End If
        If TextBox3.Text = "116" Then
            TextBox4.Text = "00PGLSL0Y036RV98BD4"
        End If
        If TextBox3.Text = "117" Then
            TextBox4.Text = "KXN7A4KS4550ZS3K764"
        End If
        If TextBox3.Text = "118" Then
            TextBox4.Text = "77ABT28C0TNU3P531H4"
        End If
        If TextBox3.Text = "119" Then
            TextBox4.Text = "B174FJG8WJ05969CA1G"
        End If
        If TextBox3.Text = "120" Then
            TextBox4.Text = "76YHE620ED6C5W6HFS8"
        End If
        If TextBox3.Text = "121" Then
            TextBox4.Text = "56ELPZ0TS8R5S65X57Y"
        End If
        If TextBox3.Text = "122" Then
            TextBox4.Text = "OW74LW127FQL11BC835"
        End If
        If TextBox3.Text = "123" Then
            TextBox4.Text = "357AGH5Y50S3T68Q5JI"
        End If
        If TextBox3.Text = "124" Then
            TextBox4.Text = "Q9AHPTZ891JJ0P1E916"
        End If
        If TextBox3.Text = "125" Then
            TextBox4.Text = "0K1433WUG3FT60AYL97"
        End If
        If TextBox3.Text = "126" Then
            TextBox4.Text = "O68KZEKRV011A1FW253"
        End If
        If TextBox3.Text = "127" Then
            TextBox4.Text = "Y5816RYLJ9Z9PCP69Y2"
        End If
        If TextBox3.Text = "128" Then
            TextBox4.Text = "6E1LXS5P40ZA726M8J9"
        End If
        If TextBox3.Text = "129" Then
            TextBox4.Text = "2K83U48E3NTZTKAR812"
        End If
        If TextBox3.Text = "130" Then
            TextBox4.Text = "7L6RKAQ05WJB47K3899"
        End If
        If TextBox3.Text = "131" Then
            TextBox4.Text = "TB1H0BE2465WRI0A8A5"
        End If
        If TextBox3.Text = "132" Then
            TextBox4.Text = "0EU2U2MJ5E7C404QI38"
        End If
        If TextBox3.Text = "133" Then
            TextBox4.Text = "67Y18F29O9URO4D9K5Z"
        End If
        If TextBox3.Text = "134" Then
            TextBox4.Text = "RK1U343Q302IW5EP1QH"
        End If
        If TextBox3.Text = "135" Then
            TextBox4.Text = "90V497YA2FDDXRI476Q"
        End If
        If TextBox3.Text = "136" Then
            TextBox4.Text = "606R462U5YBHX6YP1WB"
        End If
        If TextBox3.Text = "137" Then
            TextBox4.Text = "5K29669ZPO8KUM02T5W"
        End If
        If TextBox3.Text = "138" Then
            TextBox4.Text = "X408ZXDUE8X136050OT"
        End If
        If TextBox3.Text = "139" Then
            TextBox4.Text = "RHR799593MNK5IJ26P9"
        End If
        If TextBox3.Text = "140" Then
            TextBox4.Text = "0T9PU0OI923W89GA8TZ"
        End If
        If TextBox3.Text = "141" Then
            TextBox4.Text = "O0FNR3T4883480P2UHO"
        End If
        If TextBox3.Text = "142" Then
            TextBox4.Text = "WZ0PA3IZW2K00PL3396"
        End If
        If TextBox3.Text = "143" Then
            TextBox4.Text = "L5JW3MUL027IN888QJ4"
        End If
        If TextBox3.Text = "144" Then
            TextBox4.Text = "XC9JEW58056WZJ580RH"
        End If
        If TextBox3.Text = "145" Then
            TextBox4.Text = "360HD9I29NSM3ID45VP"
        End If
        If TextBox3.Text = "146" Then
            TextBox4.Text = "ILXH9HJ70BC11J31772"
        End If
        If TextBox3.Text = "147" Then
            TextBox4.Text = "L77JPP9UM79M7314ERH"
        End If
        If TextBox3.Text = "148" Then
            TextBox4.Text = "YE1W63JT7D4M06UJ0G8"
        End If
        If TextBox3.Text = "149" Then
            TextBox4.Text = "G898AD3X121VC66DCW5"
        End If
        If TextBox3.Text = "150" Then
            TextBox4.Text = "13IIU0HW7UP08M4O74M"
        End If
        ' When editrest already held text at load, that text reaches this chain unchanged. A value
        ' that is not one of the keys, such as a word or a number outside the drawn range, fires
        ' no branch, and TextBox4 keeps whatever text it held before the chain.
        If TextBox3.Text = "151" Then
            TextBox4.Text = "D75GCGK42397ZN0C9F7"
        End If
        If TextBox3.Text = "152" Then
            TextBox4.Text = "XBS075VY9URR197Y927"
        End If
        If TextBox3.Text = "153" Then
            TextBox4.Text = "1BD9F5G875E76CAP3JH"
        End If
        If TextBox3.Text = "154" Then
            TextBox4.Text = "FBDETG7312B99D74UR1"
        End If
        If TextBox3.Text = "155" Then
            TextBox4.Text = "RZG5922R69LI5D9BU1H"
        End If
        If TextBox3.Text = "156" Then
            TextBox4.Text = "1FSA96ABK063540OGE1"
        End If
        If TextBox3.Text = "157" Then
            TextBox4.Text = "PRL559MPPU2T835Z107"
        End If
        If TextBox3.Text = "158" Then
            TextBox4.Text = "148L2HK19J5H8CXHT72"
        End If
        If TextBox3.Text = "159" Then
            TextBox4.Text = "5N8IVBS9H60CH0CI975"
        End If
        If TextBox3.Text = "160" Then
            TextBox4.Text = "Y5U69EJ76T8O684AQH5"
        End If
        If TextBox3.Text = "161" Then
            TextBox4.Text = "S76F118JX6P5D8XJ0UF"
        End If
        If TextBox3.Text = "162" Then
            TextBox4.Text = "S38AY23JX1172AN9ACQ"
        End If
        If TextBox3.Text = "163" Then
            TextBox4.Text = "02GRE681E40I1IG2BR5"
        End If
        If TextBox3.Text = "164" Then
            TextBox4.Text = "H505F2F25S7HT5HT2R3"
        End If
        If TextBox3.Text = "165" Then
            TextBox4.Text = "1FZ09E43QC48LPTE0Q3"
        End If
        If TextBox3.Text = "166" Then
            TextBox4.Text = "D0D24SY48W6KZ03I4N8"
        End If
        If TextBox3.Text = "167" Then
            TextBox4.Text = "NNP31H19G6MCV791Q9M"
        End If
        If TextBox3.Text = "168" Then
            TextBox4.Text = "78B5018YWU4R9YXJ5O4"
        End If
        If TextBox3.Text = "169" Then
            TextBox4.Text = "5D44B4GG51S69OO1P2M"
        End If
        If TextBox3.Text = "170" Then
            TextBox4.Text = "FN37763S1OV081LCZFM"
        End If
        If TextBox3.Text = "171" Then
            TextBox4.Text = "PJ2N0387I003ZYP0DCS"
        End If
        If TextBox3.Text = "172" Then
            TextBox4.Text = "DS01DK1CPWXAE326130"
        End If
        If TextBox3.Text = "173" Then
            TextBox4.Text = "111024WS96JTQYGF7E3"
        End If
        If TextBox3.Text = "174" Then
            TextBox4.Text = "H3TEIHQ8360QYS886C1"
        End If
        If TextBox3.Text = "175" Then
            TextBox4.Text = "W1FJ5D8FZJY309693SF"
        End If
        If TextBox3.Text = "176" Then
            TextBox4.Text = "2KM1D4A5XD5PH83955W"
        End If
        If TextBox3.Text = "177" Then
            TextBox4.Text = "1338MQU1R40TB5A1JIG"
        End If
        If TextBox3.Text = "178" Then
            TextBox4.Text = "85VIOF29W4F42NF2OM5"
        End If
        If TextBox3.Text = "179" Then
            TextBox4.Text = "4X0C6AX867091XLC3AT"
        End If
        If TextBox3.Text = "180" Then
            TextBox4.Text = "U682646L8G21MTEQOG2"
        End If
        If TextBox3.Text = "181" Then
            TextBox4.Text = "16471H8WQNEMW3255PE"
        End If
        If TextBox3.Text = "182" Then
            TextBox4.Text = "533A0IWZ3T9NE069Q3Y"
        End If
        If TextBox3.Text = "183" Then
            TextBox4.Text = "I65E428EZU3O893P9GU"
        End If
        If TextBox3.Text = "184" Then
            TextBox4.Text = "I7Q7U1V61C4Z2RZI841"
        End If
        If TextBox3.Text = "185" Then
            TextBox4.Text = "8D3C54A5VYNO7V0684L"
        End If
        If TextBox3.Text = "186" Then
            TextBox4.Text = "BT50659314DFELZNTP7"
        End If
        If TextBox3.Text = "187" Then
            TextBox4.Text = "WK961G9QD9T245UE5LY"
        End If
        If TextBox3.Text = "188" Then
            TextBox4.Text = "027HT4AEG33V4B656QZ"
        End If
        If TextBox3.Text = "189" Then
            TextBox4.Text = "YL1983KD305SXPT547K"
        End If
        If TextBox3.Text = "190" Then
            TextBox4.Text = "33831JZ5AU494XCJP2X"
        End If
        If TextBox3.Text = "191" Then
            TextBox4.Text = "9WRHU996L99ZD4P9BA3"
        End If
        If TextBox3.Text = "192" Then
            TextBox4.Text = "5L83ZC59ESZ88YL9UK9"
        End If
        If TextBox3.Text = "193" Then
            TextBox4.Text = "NM08S9E33Q1I5E08S6Q"
        End If
        If TextBox3.Text = "194" Then
            TextBox4.Text = "UOW2D4137SS57531LCR"
        End If
        If TextBox3.Text = "195" Then
            TextBox4.Text = "K7RSRP216JYD5P010U6"
        End If
        If TextBox3.Text = "196" Then
            TextBox4.Text = "1BCQL8P7Y8S1N7757MZ"
        End If
        If TextBox3.Text = "197" Then
            TextBox4.Text = "46BD974B42Y8IDO8WZ6"
        End If
        If TextBox3.Text = "198" Then
            TextBox4.Text = "IE286P2MD5ZIVU08000"
        End If
        If TextBox3.Text = "199" Then
            TextBox4.Text = "5Y475WXJIJ9FJUP5691"
        End If
        If TextBox3.Text = "200" Then
            TextBox4.Text = "2DM20Q2DO77YQ008V9Z"
        End If
        ' If the range of the draw is widened beyond 1000, the numbers above 1000 have no block
        ' here. TextBox4 is then not set for them, and the final comparison uses TextBox4's
        ' earlier text.
        If TextBox3.Text = "201" Then
            TextBox4.Text = "31D22RZ6DK70O0NP2LQ"
        End If
        If TextBox3.Text = "202" Then
            TextBox4.Text = "MNRPP584881DX1R73C2"
        End If
        If TextBox3.Text = "203" Then
            TextBox4.Text = "JL179BY2I56C21EZ43Z"
        End If
        If TextBox3.Text = "204" Then
            TextBox4.Text = "U0GEI2O62VOK2Q8645Y"
        End If
        If TextBox3.Text = "205" Then
            TextBox4.Text = "2P4307F7F8G6RD0YLL9"
        End If
        If TextBox3.Text = "206" Then
            TextBox4.Text = "M32J73BRBL61WVF16M2"
        End If
        If TextBox3.Text = "207" Then
            TextBox4.Text = "98SS99T783QRPZ9MM0F"
        End If
        If TextBox3.Text = "208" Then
            TextBox4.Text = "0KCT5E72ER8D0KN8Q73"
        End If
        If TextBox3.Text = "209" Then
            TextBox4.Text = "2J811L8HG4A09Q0TJH0"
        End If
        If TextBox3.Text = "210" Then
            TextBox4.Text = "L7C7Z2GM8QB426MX223"
        End If
        If TextBox3.Text = "211" Then
            TextBox4.Text = "5908P4H5EHDFQQ9RC56"
        End If
        If TextBox3.Text = "212" Then
            TextBox4.Text = "OE36KG7X3B5HG899V9M"
        End If
        If TextBox3.Text = "213" Then
            TextBox4.Text = "TC732Y21MX7MADK7451"
        End If
        If TextBox3.Text = "214" Then
            TextBox4.Text = "A4UZW75D803V7F37TRO"
        End If
        If TextBox3.Text = "215" Then
            TextBox4.Text = "ZIOXW1162E264R9V9Z9"
        End If
        If TextBox3.Text = "216" Then
            TextBox4.Text = "19UL0BZA7O22TU899NG"
        End If
        If TextBox3.Text = "217" Then
            TextBox4.Text = "PBEV6TH0342RX271U29"
        End If
        If TextBox3.Text = "218" Then
            TextBox4.Text = "I23P174RNP23LBC18B3"
        End If
        If TextBox3.Text = "219" Then
            TextBox4.Text = "0T179TLH64GKTQ9XW07"
        End If
        If TextBox3.Text = "220" Then
            TextBox4.Text = "9B24V0EK5R9LKEG0C18"
        End If
        If TextBox3.Text = "221" Then
            TextBox4.Text = "J1URX045K9JP70A042M"
        End If
        If TextBox3.Text = "222" Then
            TextBox4.Text = "F9827Q4SVN4GKOA562G"
        End If
        If TextBox3.Text = "223" Then
            TextBox4.Text = "987I6E454EJVULP8A0F"
        End If
        If TextBox3.Text = "224" Then
            TextBox4.Text = "3O7PI3529TOLBSG3A43"
        End If
        If TextBox3.Text = "225" Then
            TextBox4.Text = "W4QKU470JPPY74LC116"
        End If
        If TextBox3.Text = "226" Then
            TextBox4.Text = "7H728HZ90UFPIH25CX8"
        End If
        If TextBox3.Text = "227" Then
            TextBox4.Text = "796BE222E0QL39M1LTS"
        End If
        If TextBox3.Text = "228" Then
            TextBox4.Text = "14580X8KA5YG6ITM2AS"
        End If
        If TextBox3.Text = "229" Then
            TextBox4.Text = "4M4UQ37WFR9F57SB69V"
        End If
        If TextBox3.Text = "230" Then
            TextBox4.Text = "JCBYG1JQ16U7417199T"
        End If
        If TextBox3.Text = "231" Then
            TextBox4.Text = "3CBEL870BZ736J2QD5G"
        End If
        If TextBox3.Text = "232" Then
            TextBox4.Text = "3PY61Y1GC2015NSE4G9"
        End If
        If TextBox3.Text = "233" Then
            TextBox4.Text = "U3O8A6947S7Q5T7A0OC"
        End If
        If TextBox3.Text = "234" Then
            TextBox4.Text = "DGVQ6723IN7B50QVX56"
        End If
        If TextBox3.Text = "235" Then
            TextBox4.Text = "HD4ZDV6PL3W3Q050X50"
        End If
        If TextBox3.Text = "236" Then
            TextBox4.Text = "740SZ6GNB8TAG7J57P4"
        End If
        If TextBox3.Text = "237" Then
            TextBox4.Text = "3QH0I58S88J4G36CG3H"
        End If
        If TextBox3.Text = "238" Then
            TextBox4.Text = "7HCQ802I28EJ5H3P3G7"
        End If
        If TextBox3.Text = "239" Then
            TextBox4.Text = "74D67O2H624TSZL04YN"
        End If
        If TextBox3.Text = "240" Then
            TextBox4.Text = "NWWX078HS304BM4V4F3"
        End If
        If TextBox3.Text = "241" Then
            TextBox4.Text = "5ZKJ5649Y3VF7A5OW0R"
        End If
        If TextBox3.Text = "242" Then
            TextBox4.Text = "4EIIX209OX191407RSR"
        End If
        If TextBox3.Text = "243" Then
            TextBox4.Text = "FY81IC696X283U22SXR"
        End If
        If TextBox3.Text = "244" Then
            TextBox4.Text = "6K6VG12G7YO796BQ4Q8"
        End If
        If TextBox3.Text = "245" Then
            TextBox4.Text = "CR0637T2JA33BQC0G2Q"
        End If
        If TextBox3.Text = "246" Then
            TextBox4.Text = "X3QLD4943P1BISLC073"
        End If
        If TextBox3.Text = "247" Then
            TextBox4.Text = "M0AKEAB4147T462M3CN"
        End If
        If TextBox3.Text = "248" Then
            TextBox4.Text = "1VT7447JDJF711YH9K7"
        End If
        If TextBox3.Text = "249" Then
            TextBox4.Text = "V10T4O3836Y5KE6A3UX"
        End If
        ' Key "250" is reached when Rnd() lies from 0.249 up to but not including 0.250, since
        ' 249.x + 1 truncates to 250.
        If TextBox3.Text = "250" Then
            TextBox4.Text = "AL10JH5T13ZV62032IH"
        End If
        If TextBox3.Text = "251" Then
            TextBox4.Text = "4023LPLPR1MRM256OK1"
        End If
        If TextBox3.Text = "252" Then
            TextBox4.Text = "5R3Z04HUC53JZ6QA64Y"
        End If
        If TextBox3.Text = "253" Then
            TextBox4.Text = "2E1Y0PO4WCN962J52BO"
        End If
        If TextBox3.Text = "254" Then
            TextBox4.Text = "M1675S5LE452RN8QXH3"
        End If
        If TextBox3.Text = "255" Then
            TextBox4.Text = "762Y6G118KFKA3TG08Y"
        End If
        If TextBox3.Text = "256" Then
            TextBox4.Text = "C20V27L6L83ENULR00A"
        End If
        If TextBox3.Text = "257" Then
            TextBox4.Text = "Y88M0PST9L84ERL693L"
        End If
        If TextBox3.Text = "258" Then
            TextBox4.Text = "P1OY508D8PTL2B8V92J"
        End If
        If TextBox3.Text = "259" Then
            TextBox4.Text = "C1FVJF08KO7D293U388"
        End If
        If TextBox3.Text = "260" Then
            TextBox4.Text = "45XCA44UV4LPK9V0506"
        End If
        If TextBox3.Text = "261" Then
            TextBox4.Text = "650AB8X2KJR9H6WZ95Z"
        End If
        If TextBox3.Text = "262" Then
            TextBox4.Text = "92LM183I0Z1ML6GK2HV"
        End If
        If TextBox3.Text = "263" Then
            TextBox4.Text = "4EI54EHV12V67I956PX"
        End If
        If TextBox3.Text = "264" Then
            TextBox4.Text = "86Z9YG75H02RVSW9JO5"
        End If
        If TextBox3.Text = "265" Then
            TextBox4.Text = "8VIK5G169L5RX361YR9"
        End If
        If TextBox3.Text = "266" Then
            TextBox4.Text = "J7F1JC59G74F30A2UJ8"
        End If
        If TextBox3.Text = "267" Then
            TextBox4.Text = "8341I4Y47BKPDH7DSL0"
        End If
        If TextBox3.Text = "268" Then
            TextBox4.Text = "KMG7R89WP937EF4C771"
        End If
        If TextBox3.Text = "269" Then
            TextBox4.Text = "L3VL321Q315YF0DPBE2"
        End If
        If TextBox3.Text = "270" Then
            TextBox4.Text = "O1S3QQ8OO297WSR8E62"
        End If
        If TextBox3.Text = "271" Then
            TextBox4.Text = "79A3B4PP91DUJLA7P44"
        End If
        If TextBox3.Text = "272" Then
            TextBox4.Text = "E51N5N6LX0J04O1PJH8"
        End If
        If TextBox3.Text = "273" Then
            TextBox4.Text = "37YF6JY1A29710GBZ3B"
        End If
        If TextBox3.Text = "274" Then
            TextBox4.Text = "U3072G99LPHUCOX97U0"
        End If
        If TextBox3.Text = "275" Then
            TextBox4.Text = "RQXX234Y231ZOA2T2W6"
        End If
        If TextBox3.Text = "276" Then
            TextBox4.Text = "35JNS4T4LZ1H8J11Q0Z"
        End If
        If TextBox3.Text = "277" Then
            TextBox4.Text = "10J8UO604XZTA1A30CF"
        End If
        If TextBox3.Text = "278" Then
            TextBox4.Text = "36UDIEWM1VH0FB70893"
        End If
        If TextBox3.Text = "279" Then
            TextBox4.Text = "70Q9S6GWM174Y5IJ82Z"
        End If
        If TextBox3.Text = "280" Then
            TextBox4.Text = "AQ79F3JZF4X73G23N2A"
        End If
        If TextBox3.Text = "281" Then
            TextBox4.Text = "HBI56669812AV2LY5CL"
        End If
        If TextBox3.Text = "282" Then
            TextBox4.Text = "RH88S8VE71479C5PPB8"
        End If
        If TextBox3.Text = "283" Then
            TextBox4.Text = "6TYI24GG8E0S1U93C7J"
        End If
        If TextBox3.Text = "284" Then
            TextBox4.Text = "67LD289C5XEOKN21Q15"
        End If
        If TextBox3.Text = "285" Then
            TextBox4.Text = "A67Y55PLV6TM3E68R2B"
        End If
        If TextBox3.Text = "286" Then
            TextBox4.Text = "Z82N1G9L487RIEG2AS5"
        End If
        If TextBox3.Text = "287" Then
            TextBox4.Text = "UR33D7YI1582DR6VW9I"
        End If
        If TextBox3.Text = "288" Then
            TextBox4.Text = "WX6N4MH11I86IEC922V"
        End If
        If TextBox3.Text = "289" Then
            TextBox4.Text = "290LU25G7SOKJUA4730"
        End If
        If TextBox3.Text = "290" Then
            TextBox4.Text = "9L1DLD38H3I19HVQ8P1"
        End If
        If TextBox3.Text = "291" Then
            TextBox4.Text = "0J1V3VG5TLL22JLD162"
        End If
        If TextBox3.Text = "292" Then
            TextBox4.Text = "SZLYMG579W1T315T4U8"
        End If
        If TextBox3.Text = "293" Then
            TextBox4.Text = "K609S4E820YCX0T0VIJ"
        End If
        If TextBox3.Text = "294" Then
            TextBox4.Text = "94OAN7OW02R4I478D4W"
        End If
        If TextBox3.Text = "295" Then
            TextBox4.Text = "GO2064OVCO10835C5RM"
        End If
        If TextBox3.Text = "296" Then
            TextBox4.Text = "78WPIQ20L2AH33X260L"
        End If
        If TextBox3.Text = "297" Then
            TextBox4.Text = "KTUD844Y43X20K799TT"
        End If
        If TextBox3.Text = "298" Then
            TextBox4.Text = "CL66KV2H72B3H8SI22Y"
        End If
        If TextBox3.Text = "299" Then
            TextBox4.Text = "Q5E8C44NJ4Q6Y63YU17"
        End If
        If TextBox3.Text = "300" Then
            TextBox4.Text = "R355D3WPZ417JKM970K"
        End If
        ' Every load that takes the new-number path inserts one row carrying the drawn key into
        ' Tabella1. That table therefore gains a row per such load, while this chain uses only the
        ' current key.
        If TextBox3.Text = "301" Then
            TextBox4.Text = "42E90L84I6WA7G1ECJP"
        End If
        If TextBox3.Text = "302" Then
            TextBox4.Text = "NG81FO8807YQ0M623PR"
        End If
        If TextBox3.Text = "303" Then
            TextBox4.Text = "EA870C54HP46488XSML"
        End If
        If TextBox3.Text = "304" Then
            TextBox4.Text = "5ATK81M3ZVM391IQC43"
        End If
        If TextBox3.Text = "305" Then
            TextBox4.Text = "L16M10SBPDFHC076Z34"
        End If
        If TextBox3.Text = "306" Then
            TextBox4.Text = "6EE14GL6289C314LSNT"
        End If
        If TextBox3.Text = "307" Then
            TextBox4.Text = "G977T4IU7A46D26ERS0"
        End If
        If TextBox3.Text = "308" Then
            TextBox4.Text = "7GQ0H60604DRY3QA65K"
        End If
        If TextBox3.Text = "309" Then
            TextBox4.Text = "11VC5DLN627DG12QB1K"
        End If
        If TextBox3.Text = "310" Then
            TextBox4.Text = "7F8EI1278V9OXS0JM8O"
        End If
        If TextBox3.Text = "311" Then
            TextBox4.Text = "D854ES1606UY4JT48QN"
        End If
        If TextBox3.Text = "312" Then
            TextBox4.Text = "4N6M4KM4D6I4G79V30T"
        End If
        If TextBox3.Text = "313" Then
            TextBox4.Text = "PVR818NG4WT31BS4S38"
        End If
        If TextBox3.Text = "314" Then
            TextBox4.Text = "7UHT749H67NM73BK1A8"
        End If
        If TextBox3.Text = "315" Then
            TextBox4.Text = "07A1HB9NYB1XI5JR687"
        End If
        If TextBox3.Text = "316" Then
            TextBox4.Text = "ZN0B90C8RF3YW652Q1M"
        End If
        If TextBox3.Text = "317" Then
            TextBox4.Text = "3B88T1CJI3X43FC4W31"
        End If
        If TextBox3.Text = "318" Then
            TextBox4.Text = "9J123N8504WP17ALJFL"
        End If
        If TextBox3.Text = "319" Then
            TextBox4.Text = "UH2U83652SBDG37G9U9"
        End If
        If TextBox3.Text = "320" Then
            TextBox4.Text = "HOEYK6Z2Z22420R3B6C"
        End If
        If TextBox3.Text = "321" Then
            TextBox4.Text = "JTVN0M6A4D010EBP024"
        End If
        If TextBox3.Text = "322" Then
            TextBox4.Text = "H11X5N9P5FC470Z7LXT"
        End If
        If TextBox3.Text = "323" Then
            TextBox4.Text = "ND2P93WR321MR60O95P"
        End If
        If TextBox3.Text = "324" Then
            TextBox4.Text = "M664JJBBZF9015957VJ"
        End If
        If TextBox3.Text = "325" Then
            TextBox4.Text = "33N39WNL0987PL61KBC"
        End If
        If TextBox3.Text = "326" Then
            TextBox4.Text = "051C48RTE0T332VDD0U"
        End If
        If TextBox3.Text = "327" Then
            TextBox4.Text = "D228QQV44290CB10JLR"
        End If
        If TextBox3.Text = "328" Then
            TextBox4.Text = "L4GF4E9TP8W4V070G9R"
        End If
        If TextBox3.Text = "329" Then
            TextBox4.Text = "13Y869Z23SKE9YNU6R9"
        End If
        If TextBox3.Text = "330" Then
            TextBox4.Text = "749GWR7JZ945EH663DY"
        End If
        If TextBox3.Text = "331" Then
            TextBox4.Text = "2AQE4Z0H5T42F16N74M"
        End If
        If TextBox3.Text = "332" Then
            TextBox4.Text = "2Y08E6CI94249MZHLET"
        End If
        If TextBox3.Text = "333" Then
            TextBox4.Text = "EB92MNV902V08E5X26P"
        End If
        If TextBox3.Text = "334" Then
            TextBox4.Text = "Z37768N1Y92JCHB4R1Z"
        End If
        If TextBox3.Text = "335" Then
            TextBox4.Text = "2KWH076B7JW4Q7H6H1D"
        End If
        If TextBox3.Text = "336" Then
            TextBox4.Text = "2F43I7XW2C5IC204FL5"
        End If
        If TextBox3.Text = "337" Then
            TextBox4.Text = "4UAY33PC435148TTK1Y"
        End If
        If TextBox3.Text = "338" Then
            TextBox4.Text = "S498T9ODEE7V9H13TU4"
        End If
        If TextBox3.Text = "339" Then
            TextBox4.Text = "WJH6G71Y76S1WX030X3"
        End If
        If TextBox3.Text = "340" Then
            TextBox4.Text = "33IL6347PHVY1ZET587"
        End If
        If TextBox3.Text = "341" Then
            TextBox4.Text = "86D765MQBLRK7PZO429"
        End If
        If TextBox3.Text = "342" Then
            TextBox4.Text = "29020L000ERTFQ6JEVY"
        End If
        If TextBox3.Text = "343" Then
            TextBox4.Text = "IG2VU0U2Z5Q46V0486M"
        End If
        If TextBox3.Text = "344" Then
            TextBox4.Text = "9SF3S54FZ6Y80B8YUN3"
        End If
        If TextBox3.Text = "345" Then
            TextBox4.Text = "YAE8YA5M9BM92I3242U"
        End If
        If TextBox3.Text = "346" Then
            TextBox4.Text = "K0G49A88Z9Z08PR1MF3"
        End If
        If TextBox3.Text = "347" Then
            TextBox4.Text = "77D0LZESOG8973CW2E2"
        End If
        If TextBox3.Text = "348" Then
            TextBox4.Text = "VL133B8G4M50RNB9XB8"
        End If
        If TextBox3.Text = "349" Then
            TextBox4.Text = "JRA6Z22TE760GI9X380"
        End If
        If TextBox3.Text = "350" Then
            TextBox4.Text = "028YE0YL8W3CD73T3SA"
        End If
        If TextBox3.Text = "351" Then
            TextBox4.Text = "99V0W5S6W5UI964A8DW"
        End If
        If TextBox3.Text = "352" Then
            TextBox4.Text = "V254EK7FXC71D88Q35U"
        End If
        If TextBox3.Text = "353" Then
            TextBox4.Text = "LHZ4H52W69PPO1B242Y"
        End If
        If TextBox3.Text = "354" Then
            TextBox4.Text = "0PY1VL243LYIHI7K511"
        End If
        If TextBox3.Text = "355" Then
            TextBox4.Text = "0XDYL5XQ11P23RE900D"
        End If
        If TextBox3.Text = "356" Then
            TextBox4.Text = "0LC950EGS2SQWG144O0"
        End If
        If TextBox3.Text = "357" Then
            TextBox4.Text = "03J5G62KD9XK3BQ5Z1C"
        End If
        If TextBox3.Text = "358" Then
            TextBox4.Text = "28FOP93PM402OBQ3EU8"
        End If
        If TextBox3.Text = "359" Then
            TextBox4.Text = "0N75K2AX5OV47E91Q6V"
        End If
        If TextBox3.Text = "360" Then
            TextBox4.Text = "Z533D48B65TM8R00DSK"
        End If
        If TextBox3.Text = "361" Then
            TextBox4.Text = "F80C4S4GKGJH99087CO"
        End If
        If TextBox3.Text = "362" Then
            TextBox4.Text = "8ZE92U5SN64BG33GT17"
        End If
        If TextBox3.Text = "363" Then
            TextBox4.Text = "8H6NE078SBJ3Q15QOE3"
        End If
        If TextBox3.Text = "364" Then
            TextBox4.Text = "139I8TGNPS1378KLM9B"
        End If
        If TextBox3.Text = "365" Then
            TextBox4.Text = "UJPYV9N7CE11G24917G"
        End If
        If TextBox3.Text = "366" Then
            TextBox4.Text = "P49E0GD4GXQU837J73K"
        End If
        If TextBox3.Text = "367" Then
            TextBox4.Text = "GJ0H4HPDTI298822BR9"
        End If
        If TextBox3.Text = "368" Then
            TextBox4.Text = "26I5KR0W2RAQ8N94VN9"
        End If
        If TextBox3.Text = "369" Then
            TextBox4.Text = "MJM6C5L25O3I0128EHQ"
        End If
        If TextBox3.Text = "370" Then
            TextBox4.Text = "0K6AZB84W013O65BQUR"
        End If
        If TextBox3.Text = "371" Then
            TextBox4.Text = "7408U07XVGED0F9A9DH"
        End If
        If TextBox3.Text = "372" Then
            TextBox4.Text = "N7R38B4J64W31FT75BG"
        End If
        If TextBox3.Text = "373" Then
            TextBox4.Text = "J9544X971KXI877HRSX"
        End If
        If TextBox3.Text = "374" Then
            TextBox4.Text = "80MDC9U17HKNHY2S763"
        End If
        If TextBox3.Text = "375" Then
            TextBox4.Text = "G8X72X3J9HV22JP4R34"
        End If
        If TextBox3.Text = "376" Then
            TextBox4.Text = "4L1F33K1I93A5CF9HQ9"
        End If
        If TextBox3.Text = "377" Then
            TextBox4.Text = "0S08LCZ6P693TGU74NG"
        End If
        If TextBox3.Text = "378" Then
            TextBox4.Text = "UG59SU855P24V37Z4QI"
        End If
        If TextBox3.Text = "379" Then
            TextBox4.Text = "RU6SG1C9183H01LR6V1"
        End If
        If TextBox3.Text = "380" Then
            TextBox4.Text = "9GUNS86HS99432HM2L3"
        End If
        If TextBox3.Text = "381" Then
            TextBox4.Text = "COYN30WVIS09J266136"
        End If
        If TextBox3.Text = "382" Then
            TextBox4.Text = "SI37H7CH32A6MS401VJ"
        End If
        If TextBox3.Text = "383" Then
            TextBox4.Text = "AX8V89X91O3K465DNZ9"
        End If
        If TextBox3.Text = "384" Then
            TextBox4.Text = "48Q012GOG4PU12F5C4X"
        End If
        If TextBox3.Text = "385" Then
            TextBox4.Text = "DO7L396BM88ZH02ZO62"
        End If
        If TextBox3.Text = "386" Then
            TextBox4.Text = "55G822A4VX03H0IY8RJ"
        End If
        If TextBox3.Text = "387" Then
            TextBox4.Text = "M46JC03EYCEY500Q9T4"
        End If
        If TextBox3.Text = "388" Then
            TextBox4.Text = "234R0KES3FTRF6084BQ"
        End If
        If TextBox3.Text = "389" Then
            TextBox4.Text = "M2Q78T6A1IU8XN2E495"
        End If
        If TextBox3.Text = "390" Then
            TextBox4.Text = "XZW7E22HA3O9XN93890"
        End If
        If TextBox3.Text = "391" Then
            TextBox4.Text = "Q4O89WD4Q3J1011FD3D"
        End If
        If TextBox3.Text = "392" Then
            TextBox4.Text = "8CQV4X4080V7KPY8Z09"
        End If
        If TextBox3.Text = "393" Then
            TextBox4.Text = "V29Y7I3BRM528FK7T8M"
        End If
        If TextBox3.Text = "394" Then
            TextBox4.Text = "E77YZ6R64CKP9N168YO"
        End If
        If TextBox3.Text = "395" Then
            TextBox4.Text = "9E4774LKK4HMB3NE243"
        End If
        If TextBox3.Text = "396" Then
            TextBox4.Text = "63EHTK9FEU0H4K2329I"
        End If
        If TextBox3.Text = "397" Then
            TextBox4.Text = "8A6Y5PUU3OV871M8VN6"
        End If
        If TextBox3.Text = "398" Then
            TextBox4.Text = "H545PFX82GG9223N2CX"
        End If
        If TextBox3.Text = "399" Then
            TextBox4.Text = "IE5KJX9360552Z7P2TC"
        End If
        If TextBox3.Text = "400" Then
            TextBox4.Text = "7ZURL8LH166XE9V389G"
        End If
        ' An entry's key and its string work as a pair. Changing the string changes which first
        ' line of all.dat is accepted when that number is drawn. Changing only the file, without a
        ' matching string here, sends the load to the row-count branch instead.
        If TextBox3.Text = "401" Then
            TextBox4.Text = "8350WOU9T36K24RMU9A"
        End If
        If TextBox3.Text = "402" Then
            TextBox4.Text = "JGCP14725M0X198BWKO"
        End If
        If TextBox3.Text = "403" Then
            TextBox4.Text = "EW68Y6P3724IGI0T93I"
        End If
        If TextBox3.Text = "404" Then
            TextBox4.Text = "E533D98HOR51HCD71VC"
        End If
        If TextBox3.Text = "405" Then
            TextBox4.Text = "603T0AK7YOIH1K9H676"
        End If
        If TextBox3.Text = "406" Then
            TextBox4.Text = "G0LSJ342IL01NH4WS45"
        End If
        If TextBox3.Text = "407" Then
            TextBox4.Text = "IOL9OK859Q0241VSP28"
        End If
        If TextBox3.Text = "408" Then
            TextBox4.Text = "DN4Z63X41C9CY8K7F0Z"
        End If
        If TextBox3.Text = "409" Then
            TextBox4.Text = "1MAJ64WU2CC295N02HG"
        End If
        If TextBox3.Text = "410" Then
            TextBox4.Text = "29Z477V715AUSR1RTO7"
        End If
        If TextBox3.Text = "411" Then
            TextBox4.Text = "8566R3KXCK5PB2FR25F"
        End If
        If TextBox3.Text = "412" Then
            TextBox4.Text = "7Z9BTUJ60Q951JTO79X"
        End If
        If TextBox3.Text = "413" Then
            TextBox4.Text = "STYNP6SI34ZI8426S15"
        End If
        If TextBox3.Text = "414" Then
            TextBox4.Text = "TYUZ07D70Z244ME7M7S"
        End If
        If TextBox3.Text = "415" Then
            TextBox4.Text = "8604FO5EQXXF8ER5Q88"
        End If
        If TextBox3.Text = "416" Then
            TextBox4.Text = "9MIB7T47R3997CHBE3H"
        End If
        If TextBox3.Text = "417" Then
            TextBox4.Text = "91LTRN9D7MF0TP5514X"
        End If
        If TextBox3.Text = "418" Then
            TextBox4.Text = "OQ5IC137Y5BT140M75D"
        End If
        If TextBox3.Text = "419" Then
            TextBox4.Text = "5C8J4YR1H6I0EK8KY67"
        End If
        If TextBox3.Text = "420" Then
            TextBox4.Text = "OL3PK269850VE9H6TBH"
        End If
        If TextBox3.Text = "421" Then
            TextBox4.Text = "6D8BYUG2ZD6742U79WD"
        End If
        If TextBox3.Text = "422" Then
            TextBox4.Text = "52MK0235Y5C4QPD8H3E"
        End If
        If TextBox3.Text = "423" Then
            TextBox4.Text = "5PUJMMNA3ZM811964X2"
        End If
        If TextBox3.Text = "424" Then
            TextBox4.Text = "863ROF39KK75CJJC47U"
        End If
        If TextBox3.Text = "425" Then
            TextBox4.Text = "4KC7JKY7558KJR882TE"
        End If
        If TextBox3.Text = "426" Then
            TextBox4.Text = "S2J8F358B3SDJ291VH1"
        End If
        If TextBox3.Text = "427" Then
            TextBox4.Text = "3077H3NACLV810Q57OV"
        End If
        If TextBox3.Text = "428" Then
            TextBox4.Text = "68WFDT6LDU7428H965B"
        End If
        If TextBox3.Text = "429" Then
            TextBox4.Text = "TB5V8FP16V08G3C40LP"
        End If
        If TextBox3.Text = "430" Then
            TextBox4.Text = "8NGTF49R276C9K5HO65"
        End If
        If TextBox3.Text = "431" Then
            TextBox4.Text = "U6T8702YVSUA49L22AS"
        End If
        If TextBox3.Text = "432" Then
            TextBox4.Text = "83KAP1XJWQ65217V5KQ"
        End If
        If TextBox3.Text = "433" Then
            TextBox4.Text = "5T2MN3G0J4ZQ96VHT46"
        End If
        If TextBox3.Text = "434" Then
            TextBox4.Text = "T78S19SQ4MH6N00KZQ8"
        End If
        If TextBox3.Text = "435" Then
            TextBox4.Text = "6I64VNVORQ37C8J851Y"
        End If
        If TextBox3.Text = "436" Then
            TextBox4.Text = "I9V42GHO9EK23Z0736M"
        End If
        If TextBox3.Text = "437" Then
            TextBox4.Text = "76BZORNNR3538564Z9J"
        End If
        If TextBox3.Text = "438" Then
            TextBox4.Text = "C4558CG5OH79YJ23H6P"
        End If
        If TextBox3.Text = "439" Then
            TextBox4.Text = "VG94W13AEMHG5365M5T"
        End If
        If TextBox3.Text = "440" Then
            TextBox4.Text = "E4E78034TUHE11C8DX7"
        End If
        If TextBox3.Text = "441" Then
            TextBox4.Text = "QN2L39Q09F20OP6KG31"
        End If
        If TextBox3.Text = "442" Then
            TextBox4.Text = "A4PET4B93N49I2C388V"
        End If
        If TextBox3.Text = "443" Then
            TextBox4.Text = "24N6MO7X9BLS34A3V14"
        End If
        If TextBox3.Text = "444" Then
            TextBox4.Text = "VCTU334V3805FUA5BF5"
        End If
        If TextBox3.Text = "445" Then
            TextBox4.Text = "6FC148CBE2D0YSSV715"
        End If
        If TextBox3.Text = "446" Then
            TextBox4.Text = "8K1JAS482I7MTB2P47O"
        End If
        If TextBox3.Text = "447" Then
            TextBox4.Text = "DC51T532DDM8F2LS29I"
        End If
        If TextBox3.Text = "448" Then
            TextBox4.Text = "10S4XRZ5QF91BKZ0976"
        End If
        If TextBox3.Text = "449" Then
            TextBox4.Text = "VT340J47B01B15ACV1F"
        End If
        If TextBox3.Text = "450" Then
            TextBox4.Text = "446C9DPRV5WO03Q0V1H"
        End If
        If TextBox3.Text = "451" Then
            TextBox4.Text = "8835IY43E413TB1KQWL"
        End If
        If TextBox3.Text = "452" Then
            TextBox4.Text = "0GC313YJQ27DXH60S8V"
        End If
        If TextBox3.Text = "453" Then
            TextBox4.Text = "ASK547K7C313Z5L42EP"
        End If
        If TextBox3.Text = "454" Then
            TextBox4.Text = "OW6D38U2405R5NRFT52"
        End If
        If TextBox3.Text = "455" Then
            TextBox4.Text = "6CZF53J9J1B0956YTJ2"
        End If
        If TextBox3.Text = "456" Then
            TextBox4.Text = "0734ZI53UTV8NC40MO2"
        End If
        If TextBox3.Text = "457" Then
            TextBox4.Text = "40RG1J87L21YX5Y7MK5"
        End If
        If TextBox3.Text = "458" Then
            TextBox4.Text = "1HD997AF2FX20D212EE"
        End If
        If TextBox3.Text = "459" Then
            TextBox4.Text = "GYF590O99KRX0GY7C54"
        End If
        If TextBox3.Text = "460" Then
            TextBox4.Text = "F8M06DZC1DS2K44X5L3"
        End If
        If TextBox3.Text = "461" Then
            TextBox4.Text = "1H56JECV9W1LN36151H"
        End If
        If TextBox3.Text = "462" Then
            TextBox4.Text = "Y2L65XL3QW48M3P8A5A"
        End If
        If TextBox3.Text = "463" Then
            TextBox4.Text = "TN9579LO145WHY2RY10"
        End If
        If TextBox3.Text = "464" Then
            TextBox4.Text = "PX6C871D76O9XO08F6T"
        End If
        If TextBox3.Text = "465" Then
            TextBox4.Text = "00KD233WH2HM88L3J0O"
        End If
        If TextBox3.Text = "466" Then
            TextBox4.Text = "RT7115F036QM9V5TVUX"
        End If
        If TextBox3.Text = "467" Then
            TextBox4.Text = "F09FY055IOK59MTB9T7"
        End If
        If TextBox3.Text = "468" Then
            TextBox4.Text = "H9531XTE1N3R425WP6Q"
        End If
        If TextBox3.Text = "469" Then
            TextBox4.Text = "0442ZLZOPA8CUGF1159"
        End If
        If TextBox3.Text = "470" Then
            TextBox4.Text = "I7CZ5GK2D1PN391331Z"
        End If
        If TextBox3.Text = "471" Then
            TextBox4.Text = "K0TH42DW3037P61S2CF"
        End If
        If TextBox3.Text = "472" Then
            TextBox4.Text = "S76YTD75C8D657J1RJ1"
        End If
        If TextBox3.Text = "473" Then
            TextBox4.Text = "T1DH9V96VWV974TAB14"
        End If
        If TextBox3.Text = "474" Then
            TextBox4.Text = "6V55WK33J1FNO67S23M"
        End If
        If TextBox3.Text = "475" Then
            TextBox4.Text = "1ZA4LCO72I51YK9N0F4"
        End If
        If TextBox3.Text = "476" Then
            TextBox4.Text = "8XDDKNL41PV6DF40636"
        End If
        If TextBox3.Text = "477" Then
            TextBox4.Text = "5YLXLB36O7AF7F37N29"
        End If
        If TextBox3.Text = "478" Then
            TextBox4.Text = "A8237ZP54PJBF42O4M7"
        End If
        If TextBox3.Text = "479" Then
            TextBox4.Text = "U51M492XLH728AE4MBR"
        End If
        If TextBox3.Text = "480" Then
            TextBox4.Text = "N628VN6LOOXZ72O8U48"
        End If
        If TextBox3.Text = "481" Then
            TextBox4.Text = "73I7XKJG9Z00547UHOH"
        End If
        If TextBox3.Text = "482" Then
            TextBox4.Text = "88H0SG04NM3R2RF1YZ1"
        End If
        If TextBox3.Text = "483" Then
            TextBox4.Text = "J2T7415G8J5O8T3S9ZD"
        End If
        If TextBox3.Text = "484" Then
            TextBox4.Text = "Z4ERD571C2F73OS8Z6U"
        End If
        If TextBox3.Text = "485" Then
            TextBox4.Text = "A2PT1R5CDG09327PW59"
        End If
        If TextBox3.Text = "486" Then
            TextBox4.Text = "6CBO52LEV112K16S17C"
        End If
        If TextBox3.Text = "487" Then
            TextBox4.Text = "0623O6VS48X1JAMUYE2"
        End If
        If TextBox3.Text = "488" Then
            TextBox4.Text = "8CV7896UM8QEB7YAA48"
        End If
        If TextBox3.Text = "489" Then
            TextBox4.Text = "0T4O26OMM174NBV37Y9"
        End If
        If TextBox3.Text = "490" Then
            TextBox4.Text = "820W7KL334GPAJ2UM39"
        End If
        If TextBox3.Text = "491" Then
            TextBox4.Text = "W5F379RDZMH14I20X69"
        End If
        If TextBox3.Text = "492" Then
            TextBox4.Text = "NP808995T1VVAV3N46G"
        End If
        If TextBox3.Text = "493" Then
            TextBox4.Text = "7M56A90U4E1B60DTDK3"
        End If
        If TextBox3.Text = "494" Then
            TextBox4.Text = "3910ZIOT42EH48P86WE"
        End If
        If TextBox3.Text = "495" Then
            TextBox4.Text = "KWV4PJ65S14S853A42A"
        End If
        If TextBox3.Text = "496" Then
            TextBox4.Text = "LL80836K2QTCISQ9A11"
        End If
        If TextBox3.Text = "497" Then
            TextBox4.Text = "0C45ABE93VZM8949W5W"
        End If
        If TextBox3.Text = "498" Then
            TextBox4.Text = "P327A1YKH51840SCDU2"
        End If
        If TextBox3.Text = "499" Then
            TextBox4.Text = "GHD635E80867CPVEX25"
        End If
        ' Key "500" sits at the middle of the range. An Rnd() from 0.499 up to but not including
        ' 0.500 gives 499.x + 1, which truncates to 500.
        If TextBox3.Text = "500" Then
            TextBox4.Text = "A94X0HYGF238IWS86R4"
        End If
        If TextBox3.Text = "501" Then
            TextBox4.Text = "WH37X0Z9D3JK686K7A1"
        End If
        If TextBox3.Text = "502" Then
            TextBox4.Text = "9PF8X87RL2B426NOE4Y"
        End If
        If TextBox3.Text = "503" Then
            TextBox4.Text = "X8XP304CO8K2816HUN4"
        End If
        If TextBox3.Text = "504" Then
            TextBox4.Text = "0047Q4CCWXX6A69LL25"
        End If
        If TextBox3.Text = "505" Then
            TextBox4.Text = "9YV047M9FTK2M100I6Z"
        End If
        If TextBox3.Text = "506" Then
            TextBox4.Text = "5IJPO0NS07I415G2PZ9"
        End If
        If TextBox3.Text = "507" Then
            TextBox4.Text = "B3ZVCR3S39D4O6481F0"
        End If
        If TextBox3.Text = "508" Then
            TextBox4.Text = "61T0551KVX0XHZE1WJ6"
        End If
        If TextBox3.Text = "509" Then
            TextBox4.Text = "TKNM78933AU712I2BSA"
        End If
        If TextBox3.Text = "510" Then
            TextBox4.Text = "RL8MDWA195U575HQ629"
        End If
        If TextBox3.Text = "511" Then
            TextBox4.Text = "07I9QBA4YQW4N6325ZW"
        End If
        If TextBox3.Text = "512" Then
            TextBox4.Text = "9414I6EO2ZC0OH2WW1W"
        End If
        If TextBox3.Text = "513" Then
            TextBox4.Text = "E1PNZ8095KEGW1I8X52"
        End If
        If TextBox3.Text = "514" Then
            TextBox4.Text = "OHI1O69497HM916BYF5"
        End If
        If TextBox3.Text = "515" Then
            TextBox4.Text = "1G93YHD28KD3685A8JM"
        End If
        If TextBox3.Text = "516" Then
            TextBox4.Text = "L49N9P2X8H4VV66I6X5"
        End If
        If TextBox3.Text = "517" Then
            TextBox4.Text = "OA6ELB9RAQ99X365F00"
        End If
        If TextBox3.Text = "518" Then
            TextBox4.Text = "FPB702HF38C5N6G51G2"
        End If
        If TextBox3.Text = "519" Then
            TextBox4.Text = "2D977TON17Z3IOUY194"
        End If
        If TextBox3.Text = "520" Then
            TextBox4.Text = "A6M8B4T4J130MQQ2PM8"
        End If
        If TextBox3.Text = "521" Then
            TextBox4.Text = "GA7YO8S6S71D8CA0K86"
        End If
        If TextBox3.Text = "522" Then
            TextBox4.Text = "Y37VZ2T481VX88H9G9K"
        End If
        If TextBox3.Text = "523" Then
            TextBox4.Text = "E11Q7170LUFV39YV8U2"
        End If
        If TextBox3.Text = "524" Then
            TextBox4.Text = "7F15HDYG3UG8D6F439G"
        End If
        If TextBox3.Text = "525" Then
            TextBox4.Text = "IX170UD1O57R1EIYA46"
        End If
        If TextBox3.Text = "526" Then
            TextBox4.Text = "XN877ZIZ98N3G77F9BU"
        End If
        If TextBox3.Text = "527" Then
            TextBox4.Text = "R1ET121FD4L36V3ACH5"
        End If
        If TextBox3.Text = "528" Then
            TextBox4.Text = "SX6346RA31W95PGYE94"
        End If
        If TextBox3.Text = "529" Then
            TextBox4.Text = "LNC78VV53H6WQ2MJ994"
        End If
        If TextBox3.Text = "530" Then
            TextBox4.Text = "8DP8V1T1624J21MSCMV"
        End If
        If TextBox3.Text = "531" Then
            TextBox4.Text = "1EE4FW88ZX0L548N7N0"
        End If
        If TextBox3.Text = "532" Then
            TextBox4.Text = "QC0FK803765IPN15VK6"
        End If
        If TextBox3.Text = "533" Then
            TextBox4.Text = "51WC14B1FJPW9J8OQ73"
        End If
        If TextBox3.Text = "534" Then
            TextBox4.Text = "01JH45Z27TH2IMCF93D"
        End If
        If TextBox3.Text = "535" Then
            TextBox4.Text = "9F2P3PF51E37986GWAQ"
        End If
        If TextBox3.Text = "536" Then
            TextBox4.Text = "SZ2K5H0X0J283LBZ98M"
        End If
        If TextBox3.Text = "537" Then
            TextBox4.Text = "92Q50Z8CR24KKE0A33B"
        End If
        If TextBox3.Text = "538" Then
            TextBox4.Text = "2071TV0B94XSVND53F4"
        End If
        If TextBox3.Text = "539" Then
            TextBox4.Text = "222NLJG2B051R2BOI39"
        End If
        If TextBox3.Text = "540" Then
            TextBox4.Text = "OJON752IZD3V90X63R5"
        End If
        If TextBox3.Text = "541" Then
            TextBox4.Text = "93W2U9NVIQ95K75L2OI"
        End If
        If TextBox3.Text = "542" Then
            TextBox4.Text = "M13I0E34D9RTDN83AE0"
        End If
        If TextBox3.Text = "543" Then
            TextBox4.Text = "5R2W2QOUB69O10M5R42"
        End If
        If TextBox3.Text = "544" Then
            TextBox4.Text = "JN0XLKRT8S43936P4V1"
        End If
        If TextBox3.Text = "545" Then
            TextBox4.Text = "96W96BVD26XLR6S0E2B"
        End If
        If TextBox3.Text = "546" Then
            TextBox4.Text = "F1C9Y1GHB2738CB3U8H"
        End If
        If TextBox3.Text = "547" Then
            TextBox4.Text = "078T5QV0TT0E1OQ27GA"
        End If
        If TextBox3.Text = "548" Then
            TextBox4.Text = "R9SN2HK2Y7153549PMO"
        End If
        If TextBox3.Text = "549" Then
            TextBox4.Text = "26E284YO8HF87G10NUE"
        End If
        If TextBox3.Text = "550" Then
            TextBox4.Text = "85QO7D9X635P7G81TCP"
        End If
        ' For a given key text the result is fixed, since the same editrest text always selects
        ' the same entry. Between loads only the draw varies.
        If TextBox3.Text = "551" Then
            TextBox4.Text = "0563H6IOKFELL9N335I"
        End If
        If TextBox3.Text = "552" Then
            TextBox4.Text = "9YR85X43UI11D5UE86X"
        End If
        If TextBox3.Text = "553" Then
            TextBox4.Text = "SO7AH89L41Z59I6G3C2"
        End If
        If TextBox3.Text = "554" Then
            TextBox4.Text = "O8Q4D1Y709E7LRT43R0"
        End If
        If TextBox3.Text = "555" Then
            TextBox4.Text = "P92Q2295E7EQIWANX69"
        End If
        If TextBox3.Text = "556" Then
            TextBox4.Text = "AX340VFL6X7H71V993W"
        End If
        If TextBox3.Text = "557" Then
            TextBox4.Text = "0JDY74P2AML31K619IL"
        End If
        If TextBox3.Text = "558" Then
            TextBox4.Text = "5F7VOZ86O895TFB0V66"
        End If
        If TextBox3.Text = "559" Then
            TextBox4.Text = "664148ARCI17J0PZW4V"
        End If
        If TextBox3.Text = "560" Then
            TextBox4.Text = "21Y6A14KM8ZK5XA7H28"
        End If
        If TextBox3.Text = "561" Then
            TextBox4.Text = "8Z57FT82J86B9XGE0Z5"
        End If
        If TextBox3.Text = "562" Then
            TextBox4.Text = "MWH771I1553T7EZLOM8"
        End If
        If TextBox3.Text = "563" Then
            TextBox4.Text = "Q053H6IB7IX371Q41AM"
        End If
        If TextBox3.Text = "564" Then
            TextBox4.Text = "0R6YY8A20T40XCIRO80"
        End If
        If TextBox3.Text = "565" Then
            TextBox4.Text = "L110Q87S9R1XVYS65DX"
        End If
        If TextBox3.Text = "566" Then
            TextBox4.Text = "85Y83KWNBW8E386WZ15"
        End If
        If TextBox3.Text = "567" Then
            TextBox4.Text = "0GKLHBC6C04Z93K31U6"
        End If
        If TextBox3.Text = "568" Then
            TextBox4.Text = "G05SA05FR7OZ2K39EW2"
        End If
        If TextBox3.Text = "569" Then
            TextBox4.Text = "F28753161KQ7YGSBNZD"
        End If
        If TextBox3.Text = "570" Then
            TextBox4.Text = "71G7SJFS7BH137V19EB"
        End If
        If TextBox3.Text = "571" Then
            TextBox4.Text = "7IQ42N48NBJ4B23L9G4"
        End If
        If TextBox3.Text = "572" Then
            TextBox4.Text = "IK7C0Z0X62N0B2MNN14"
        End If
        If TextBox3.Text = "573" Then
            TextBox4.Text = "G61740UZVNF30Z0E22A"
        End If
        If TextBox3.Text = "574" Then
            TextBox4.Text = "0KY37188OSDUQETS134"
        End If
        If TextBox3.Text = "575" Then
            TextBox4.Text = "DJ7R572O36M3IM7V20S"
        End If
        If TextBox3.Text = "576" Then
            TextBox4.Text = "72V0T30RA6R5KV2JLU9"
        End If
        If TextBox3.Text = "577" Then
            TextBox4.Text = "9Q23F0NHL0HXZ633C6B"
        End If
        If TextBox3.Text = "578" Then
            TextBox4.Text = "837K2A2806EQEPHE2PV"
        End If
        If TextBox3.Text = "579" Then
            TextBox4.Text = "247K12CY2S8M427EKQP"
        End If
        If TextBox3.Text = "580" Then
            TextBox4.Text = "3ZF3NI95BOZ18MA6F22"
        End If
        If TextBox3.Text = "581" Then
            TextBox4.Text = "Q9V5I9YB40MTTBK9726"
        End If
        If TextBox3.Text = "582" Then
            TextBox4.Text = "AP4A99191B244M0XZRO"
        End If
        If TextBox3.Text = "583" Then
            TextBox4.Text = "U87EBPI8IN87NB4T347"
        End If
        If TextBox3.Text = "584" Then
            TextBox4.Text = "34C56K3SL8853Z2VNTJ"
        End If
        If TextBox3.Text = "585" Then
            TextBox4.Text = "N06T9WHMVL107ZO7T53"
        End If
        If TextBox3.Text = "586" Then
            TextBox4.Text = "Q19E90WV1AQ432B2OWH"
        End If
        If TextBox3.Text = "587" Then
            TextBox4.Text = "F8M2DI0FEQ938839G9B"
        End If
        If TextBox3.Text = "588" Then
            TextBox4.Text = "23H5NNOS783VPX6Q941"
        End If
        If TextBox3.Text = "589" Then
            TextBox4.Text = "TR36I34HA157F7XMV2T"
        End If
        If TextBox3.Text = "590" Then
            TextBox4.Text = "74SGMZU5R2I94G73IX0"
        End If
        If TextBox3.Text = "591" Then
            TextBox4.Text = "NHD51O0QB2V6J08P72D"
        End If
        If TextBox3.Text = "592" Then
            TextBox4.Text = "VJZ61748DVM1463LLPT"
        End If
        If TextBox3.Text = "593" Then
            TextBox4.Text = "48WCZF5Y90MS0LW92P6"
        End If
        If TextBox3.Text = "594" Then
            TextBox4.Text = "558U3S6VZ8UR56WPA41"
        End If
        If TextBox3.Text = "595" Then
            TextBox4.Text = "181JG1ZSW4L26G8VE65"
        End If
        If TextBox3.Text = "596" Then
            TextBox4.Text = "B66A7ZDW1P1H299FJ1U"
        End If
        If TextBox3.Text = "597" Then
            TextBox4.Text = "8C7X7G4SEYCWHG37081"
        End If
        If TextBox3.Text = "598" Then
            TextBox4.Text = "S5877V7794YEU6WI6TA"
        End If
        If TextBox3.Text = "599" Then
            TextBox4.Text = "9YFN8S1312HX4QJE377"
        End If
        If TextBox3.Text = "600" Then
            TextBox4.Text = "58GG00316KFNM0MEB76"
        End If
        ' editrest and TextBox3 are read only as text. A value such as "601" produced by the draw
        ' and the same value already present in editrest are therefore treated identically here.
        If TextBox3.Text = "601" Then
            TextBox4.Text = "0I1K2FL68R97A35YT9T"
        End If
        If TextBox3.Text = "602" Then
            TextBox4.Text = "T9CRHUAR4P91T46958X"
        End If
        If TextBox3.Text = "603" Then
            TextBox4.Text = "25F68GLG21HIQFW2H13"
        End If
        If TextBox3.Text = "604" Then
            TextBox4.Text = "OC9P4JR2X13300HKY74"
        End If
        If TextBox3.Text = "605" Then
            TextBox4.Text = "9G6I124TRLGZCK1M360"
        End If
        If TextBox3.Text = "606" Then
            TextBox4.Text = "05U10VGYM593JO80TUV"
        End If
        If TextBox3.Text = "607" Then
            TextBox4.Text = "M3FW529V86WK30F4TD1"
        End If
        If TextBox3.Text = "608" Then
            TextBox4.Text = "R8I548WUPAURL2C8668"
        End If
        If TextBox3.Text = "609" Then
            TextBox4.Text = "1AUH1Q785A014OS96NW"
        End If
        If TextBox3.Text = "610" Then
            TextBox4.Text = "5G778F0CTOX235OXR9Z"
        End If
        If TextBox3.Text = "611" Then
            TextBox4.Text = "5K181588EHUMD1H78TK"
        End If
        If TextBox3.Text = "612" Then
            TextBox4.Text = "0274IQU61OJMOM6TZ77"
        End If
        If TextBox3.Text = "613" Then
            TextBox4.Text = "Q57H5A60L5QE7HWI6Z6"
        End If
        If TextBox3.Text = "614" Then
            TextBox4.Text = "0P55VRRL507733B9EEJ"
        End If
        If TextBox3.Text = "615" Then
            TextBox4.Text = "5V6471RM3115ZCA6YQV"
        End If
        If TextBox3.Text = "616" Then
            TextBox4.Text = "G2P35Y9404YXM2PV70W"
        End If
        If TextBox3.Text = "617" Then
            TextBox4.Text = "47KZZ01FB4E17A38JCI"
        End If
        If TextBox3.Text = "618" Then
            TextBox4.Text = "80WB697BWF3AW523L8Q"
        End If
        If TextBox3.Text = "619" Then
            TextBox4.Text = "I69D878DL70FM6E54JI"
        End If
        If TextBox3.Text = "620" Then
            TextBox4.Text = "ZR9GGG277E714OAC209"
        End If
        If TextBox3.Text = "621" Then
            TextBox4.Text = "AC0I83461VO4OKO52U6"
        End If
        If TextBox3.Text = "622" Then
            TextBox4.Text = "MR36CN5988LA4ZHTB78"
        End If
        If TextBox3.Text = "623" Then
            TextBox4.Text = "1H5S9JF0L92UZ9Q673E"
        End If
        If TextBox3.Text = "624" Then
            TextBox4.Text = "265T2CPHN3FT70XI9U5"
        End If
        If TextBox3.Text = "625" Then
            TextBox4.Text = "9T58Z56H3U96RCT12KZ"
        End If
        If TextBox3.Text = "626" Then
            TextBox4.Text = "0JY3TB587XRJL87762C"
        End If
        If TextBox3.Text = "627" Then
            TextBox4.Text = "V6VX79IU034S9449GNX"
        End If
        If TextBox3.Text = "628" Then
            TextBox4.Text = "YEEFT979K67H06YC678"
        End If
        If TextBox3.Text = "629" Then
            TextBox4.Text = "3QHA8O106Y56SR32AP9"
        End If
        If TextBox3.Text = "630" Then
            TextBox4.Text = "4FMIRO86RP64J9KN404"
        End If
        If TextBox3.Text = "631" Then
            TextBox4.Text = "UQ4484JC9366CG9WXSI"
        End If
        If TextBox3.Text = "632" Then
            TextBox4.Text = "59PM8V42TFCYA58ID14"
        End If
        If TextBox3.Text = "633" Then
            TextBox4.Text = "PW3Y5289WGJ608JCI9E"
        End If
        If TextBox3.Text = "634" Then
            TextBox4.Text = "JAJ5L9G4X5569KKV4Q4"
        End If
        If TextBox3.Text = "635" Then
            TextBox4.Text = "KV0JZ7037P7Q2CL8OJ8"
        End If
        If TextBox3.Text = "636" Then
            TextBox4.Text = "9RKD904ULI5ZIQ80Q87"
        End If
        If TextBox3.Text = "637" Then
            TextBox4.Text = "TXL3S98OZ08Z2CA3C03"
        End If
        If TextBox3.Text = "638" Then
            TextBox4.Text = "WFC2Y1Z99WQ0YH61C43"
        End If
        If TextBox3.Text = "639" Then
            TextBox4.Text = "8S57J0RLY1891O75SVK"
        End If
        If TextBox3.Text = "640" Then
            TextBox4.Text = "1YM83NX30C2VO1SJ186"
        End If
        If TextBox3.Text = "641" Then
            TextBox4.Text = "EW75Y03X2TZH808IC54"
        End If
        If TextBox3.Text = "642" Then
            TextBox4.Text = "0K06AJ09I5D1K0VA3II"
        End If
        If TextBox3.Text = "643" Then
            TextBox4.Text = "SMFL9K0355N4S65M57P"
        End If
        If TextBox3.Text = "644" Then
            TextBox4.Text = "CAA0N0Q0I8P929R62R3"
        End If
        If TextBox3.Text = "645" Then
            TextBox4.Text = "57RS6NNZ2OTX5991L84"
        End If
        If TextBox3.Text = "646" Then
            TextBox4.Text = "09R1RZW924Z429DSSIU"
        End If
        If TextBox3.Text = "647" Then
            TextBox4.Text = "N83QY39DICB49277PSM"
        End If
        If TextBox3.Text = "648" Then
            TextBox4.Text = "IB0Q831L5AT23239VLB"
        End If
        If TextBox3.Text = "649" Then
            TextBox4.Text = "I9L2LI0394FOI2JU1K0"
        End If
        If TextBox3.Text = "650" Then
            TextBox4.Text = "C8I11KED6UG3U3S3X03"
        End If
        If TextBox3.Text = "651" Then
            TextBox4.Text = "I1YNJS34P8Z0EX7D271"
        End If
        If TextBox3.Text = "652" Then
            TextBox4.Text = "QBJU6257S93ZGU44Y47"
        End If
        If TextBox3.Text = "653" Then
            TextBox4.Text = "T7ANPW95M47DLRH6183"
        End If
        If TextBox3.Text = "654" Then
            TextBox4.Text = "28355AKI0PD0EV6KB33"
        End If
        If TextBox3.Text = "655" Then
            TextBox4.Text = "7516N2K3U3M4WVTXAE3"
        End If
        If TextBox3.Text = "656" Then
            TextBox4.Text = "ZR9NW557RP4U54Y4X46"
        End If
        If TextBox3.Text = "657" Then
            TextBox4.Text = "0FVNKEH9694K8SD72N1"
        End If
        If TextBox3.Text = "658" Then
            TextBox4.Text = "GN3E2091TZ4DN6P28WC"
        End If
        If TextBox3.Text = "659" Then
            TextBox4.Text = "11T4OOY9157HCY0M3F0"
        End If
        If TextBox3.Text = "660" Then
            TextBox4.Text = "NF38AHRI9GE0190P03A"
        End If
        If TextBox3.Text = "661" Then
            TextBox4.Text = "JI8RVGM6Q97E32N173"
        End If
        If TextBox3.Text = "662" Then
            TextBox4.Text = "68K50ABSL2G9SEY374"
        End If
        If TextBox3.Text = "663" Then
            TextBox4.Text = "426FNGAN00R93E7OV6"
        End If
        If TextBox3.Text = "664" Then
            TextBox4.Text = "P0XP617X11K4SJV62G"
        End If
        If TextBox3.Text = "665" Then
            TextBox4.Text = "R3DTYX48721EEM939M"
        End If
        If TextBox3.Text = "666" Then
            TextBox4.Text = "825PWLUO42NZG8G8P4"
        End If
        If TextBox3.Text = "667" Then
            TextBox4.Text = "V4BDOQ7E633051S5LU"
        End If
        If TextBox3.Text = "668" Then
            TextBox4.Text = "TP8IM520L76B6YM45I"
        End If
        If TextBox3.Text = "669" Then
            TextBox4.Text = "08VM5068ML04IYWU32"
        End If
        If TextBox3.Text = "670" Then
            TextBox4.Text = "A5B5BQW1O78QI794K4"
        End If
        If TextBox3.Text = "671" Then
            TextBox4.Text = "XU568337IDU74KU7LR"
        End If
        If TextBox3.Text = "672" Then
            TextBox4.Text = "6LW7BRV3F7D529191P"
        End If
        If TextBox3.Text = "673" Then
            TextBox4.Text = "958Q24Q1WE8UF610CW"
        End If
        If TextBox3.Text = "674" Then
            TextBox4.Text = "KN3OL6Z364V161CGC5"
        End If
        If TextBox3.Text = "675" Then
            TextBox4.Text = "BU4R7AFM6C7755M962"
        End If
        If TextBox3.Text = "676" Then
            TextBox4.Text = "E8Y4U59IIKTR63099D"
        End If
        If TextBox3.Text = "677" Then
            TextBox4.Text = "QSKH05215YDB7A90J3"
        End If
        If TextBox3.Text = "678" Then
            TextBox4.Text = "9B4RT5VWROAE002376"
        End If
        If TextBox3.Text = "679" Then
            TextBox4.Text = "UF09O37LPHU851X44M"
        End If
        If TextBox3.Text = "680" Then
            TextBox4.Text = "R8196EL0ZK98H6LP8R"
        End If
        If TextBox3.Text = "681" Then
            TextBox4.Text = "0T8LPT0SCUF534C4E7"
        End If
        If TextBox3.Text = "682" Then
            TextBox4.Text = "8687FFHGS9A7G57L40"
        End If
        If TextBox3.Text = "683" Then
            TextBox4.Text = "9VKTK15S29188QUDR0"
        End If
        If TextBox3.Text = "684" Then
            TextBox4.Text = "45RH3S2MZ91HO2H77E"
        End If
        If TextBox3.Text = "685" Then
            TextBox4.Text = "9T10640Q0R0BJSIRR3"
        End If
        If TextBox3.Text = "686" Then
            TextBox4.Text = "37TUDQM5JG0512J9N9"
        End If
        If TextBox3.Text = "687" Then
            TextBox4.Text = "IU69U34X6I92AB8D1W"
        End If
        If TextBox3.Text = "688" Then
            TextBox4.Text = "UJ28P9MEEG070Z1G53"
        End If
        If TextBox3.Text = "689" Then
            TextBox4.Text = "GHWS12PT4F9Y09748L"
        End If
        If TextBox3.Text = "690" Then
            TextBox4.Text = "TB00J4K9HJZ4Z88C6J"
        End If
        If TextBox3.Text = "691" Then
            TextBox4.Text = "B3Z8L003KHNP7S8F55"
        End If
        If TextBox3.Text = "692" Then
            TextBox4.Text = "YB120O18GFNF087CH8"
        End If
        If TextBox3.Text = "693" Then
            TextBox4.Text = "3LYZ403SH4L2543LK0"
        End If
        If TextBox3.Text = "694" Then
            TextBox4.Text = "51642MLY6MUT50S40X"
        End If
        If TextBox3.Text = "695" Then
            TextBox4.Text = "9IZ3TK2G61VLK3M53L"
        End If
        If TextBox3.Text = "696" Then
            TextBox4.Text = "9M8O1Z269Y0PE7YST5"
        End If
        If TextBox3.Text = "697" Then
            TextBox4.Text = "1SDNK66WY401F6P96X"
        End If
        If TextBox3.Text = "698" Then
            TextBox4.Text = "284R08WQ591V7JYZBY"
        End If
        If TextBox3.Text = "699" Then
            TextBox4.Text = "93X1J8CJR36895VGUV"
        End If
        If TextBox3.Text = "700" Then
            TextBox4.Text = "X376JNTD583UQM080R"
        End If
        ' Nothing inside the chain changes TextBox3, so every block compares against the same key
        ' even though each block reads TextBox3.Text again.
        If TextBox3.Text = "701" Then
            TextBox4.Text = "Y5I4TB28KMSS78177N"
        End If
        If TextBox3.Text = "702" Then
            TextBox4.Text = "BLW1270T3JS496X4A6"
        End If
        If TextBox3.Text = "703" Then
            TextBox4.Text = "G89HF5O97QVVO8427Q"
        End If
        If TextBox3.Text = "704" Then
            TextBox4.Text = "E17N5M34CO13G7VU0K"
        End If
        If TextBox3.Text = "705" Then
            TextBox4.Text = "LXXDAB8401J8Z8EI57"
        End If
        If TextBox3.Text = "706" Then
            TextBox4.Text = "8EW90W3X382ZBET8S4"
        End If
        If TextBox3.Text = "707" Then
            TextBox4.Text = "GH56L5TB1AW2VL8A82"
        End If
        If TextBox3.Text = "708" Then
            TextBox4.Text = "GGVC0Q40766DJJ38B1"
        End If
        If TextBox3.Text = "709" Then
            TextBox4.Text = "72R45B2SJA31IAU152"
        End If
        If TextBox3.Text = "710" Then
            TextBox4.Text = "GIDM3387O61FJL67T4"
        End If
        If TextBox3.Text = "711" Then
            TextBox4.Text = "933MFX81N4HI14H5FF"
        End If
        If TextBox3.Text = "712" Then
            TextBox4.Text = "A3E9ZA77Y20V4O61BQ"
        End If
        If TextBox3.Text = "713" Then
            TextBox4.Text = "SVVV1O259200WC0E9Y"
        End If
        If TextBox3.Text = "714" Then
            TextBox4.Text = "9I7012SH7M59IHBEAY"
        End If
        If TextBox3.Text = "715" Then
            TextBox4.Text = "56TIY027JUGV0H494F"
        End If
        If TextBox3.Text = "716" Then
            TextBox4.Text = "B173VAJ5308L08O0YF"
        End If
        If TextBox3.Text = "717" Then
            TextBox4.Text = "PQ874B508PU9JOV0N7"
        End If
        If TextBox3.Text = "718" Then
            TextBox4.Text = "O58RW5O8SW770F611Z"
        End If
        If TextBox3.Text = "719" Then
            TextBox4.Text = "9WFU868E5J363AENTI"
        End If
        If TextBox3.Text = "720" Then
            TextBox4.Text = "MJ4T8BC0B4A69D0I91"
        End If
        If TextBox3.Text = "721" Then
            TextBox4.Text = "K0J6EZKS04J89190WU"
        End If
        If TextBox3.Text = "722" Then
            TextBox4.Text = "8BR9HM5EVJ293I28O5"
        End If
        If TextBox3.Text = "723" Then
            TextBox4.Text = "NQ08BH941E75L4X9CS"
        End If
        If TextBox3.Text = "724" Then
            TextBox4.Text = "K7UGUJ7R7Q9W2V5543"
        End If
        If TextBox3.Text = "725" Then
            TextBox4.Text = "A2RROEMI986790IT66"
        End If
        If TextBox3.Text = "726" Then
            TextBox4.Text = "D2L7861726DD1YV6IN"
        End If
        If TextBox3.Text = "727" Then
            TextBox4.Text = "CO2H57XY297WY49Z6K"
        End If
        If TextBox3.Text = "728" Then
            TextBox4.Text = "Y3F85O3JS4E9QH891X"
        End If
        If TextBox3.Text = "729" Then
            TextBox4.Text = "G8Y2MF49425GXHZ468"
        End If
        If TextBox3.Text = "730" Then
            TextBox4.Text = "GKPFF12EK2B631RR94"
        End If
        If TextBox3.Text = "731" Then
            TextBox4.Text = "T19B5UQR8I70U2V22T"
        End If
        If TextBox3.Text = "732" Then
            TextBox4.Text = "2FW4Q78FT73J40TI0L"
        End If
        If TextBox3.Text = "733" Then
            TextBox4.Text = "AT257Y1Y0N27PJWD64"
        End If
        If TextBox3.Text = "734" Then
            TextBox4.Text = "ZFA8SIG02P1V21401Z"
        End If
        If TextBox3.Text = "735" Then
            TextBox4.Text = "16C5UZTP460V8214EJ"
        End If
        If TextBox3.Text = "736" Then
            TextBox4.Text = "4J80OS3SQP76E03K4Y"
        End If
        If TextBox3.Text = "737" Then
            TextBox4.Text = "ZW587B115AP1P4D12N"
        End If
        If TextBox3.Text = "738" Then
            TextBox4.Text = "T6ZF92N3KP2VAU8Q74"
        End If
        If TextBox3.Text = "739" Then
            TextBox4.Text = "32M5BZZ4IW6X6G93R8"
        End If
        If TextBox3.Text = "740" Then
            TextBox4.Text = "I4767QDF7IZ8VJ099T"
        End If
        If TextBox3.Text = "741" Then
            TextBox4.Text = "Q4E760C5745SEC69KK"
        End If
        If TextBox3.Text = "742" Then
            TextBox4.Text = "20NH47819GSGS7P9CC"
        End If
        If TextBox3.Text = "743" Then
            TextBox4.Text = "4602ZRZRH166H2FZO3"
        End If
        If TextBox3.Text = "744" Then
            TextBox4.Text = "V186AX7Q7J16CPJ88G"
        End If
        If TextBox3.Text = "745" Then
            TextBox4.Text = "2ES82FPF713W9G292V"
        End If
        If TextBox3.Text = "746" Then
            TextBox4.Text = "D2L771M88YO2D9D88L"
        End If
        If TextBox3.Text = "747" Then
            TextBox4.Text = "L4OF25055K2WBSYA54"
        End If
        If TextBox3.Text = "748" Then
            TextBox4.Text = "7D9DSAX7223VWFC8Z5"
        End If
        If TextBox3.Text = "749" Then
            TextBox4.Text = "28Y1DDW66FNO4LZ471"
        End If
        ' Key "750" is reached when Rnd() lies from 0.749 up to but not including 0.750, since
        ' 749.x + 1 truncates to 750.
        If TextBox3.Text = "750" Then
            TextBox4.Text = "M0I4F2Q3X5X3WG1339"
        End If
        If TextBox3.Text = "751" Then
            TextBox4.Text = "WVS04I4VA4LZ46708V"
        End If
        If TextBox3.Text = "752" Then
            TextBox4.Text = "VUPM3Y764068RYKRS2"
        End If
        If TextBox3.Text = "753" Then
            TextBox4.Text = "0S3P0HXE774EW5H602"
        End If
        If TextBox3.Text = "754" Then
            TextBox4.Text = "54OPZB5843TF43C20N"
        End If
        If TextBox3.Text = "755" Then
            TextBox4.Text = "95S76Q24ODU371M0VG"
        End If
        If TextBox3.Text = "756" Then
            TextBox4.Text = "8M1D4JOV747845CO7F"
        End If
        If TextBox3.Text = "757" Then
            TextBox4.Text = "BJZ45N5R567753Y2ZT"
        End If
        If TextBox3.Text = "758" Then
            TextBox4.Text = "B3XB3LF1KCU7G77A80"
        End If
        If TextBox3.Text = "759" Then
            TextBox4.Text = "2HDXT3C7PH4175P4X0"
        End If
        If TextBox3.Text = "760" Then
            TextBox4.Text = "35Y28Q45JYJNV2U4Q4"
        End If
        If TextBox3.Text = "761" Then
            TextBox4.Text = "ZT8NS5TG8UT438840V"
        End If
        If TextBox3.Text = "762" Then
            TextBox4.Text = "1CQ36DG8Q1R46MC51I"
        End If
        If TextBox3.Text = "763" Then
            TextBox4.Text = "21TY9XNJU65C4R0Z0M"
        End If
        If TextBox3.Text = "764" Then
            TextBox4.Text = "S04792SXY4PK9J11QM"
        End If
        If TextBox3.Text = "765" Then
            TextBox4.Text = "JB4LY12QJV0H0679A9"
        End If
        If TextBox3.Text = "766" Then
            TextBox4.Text = "ECVA4Y6N631957B7PZ"
        End If
        If TextBox3.Text = "767" Then
            TextBox4.Text = "59G64OWDK10J1CV98H"
        End If
        If TextBox3.Text = "768" Then
            TextBox4.Text = "IUQ800U57Y43ROSL3Q"
        End If
        If TextBox3.Text = "769" Then
            TextBox4.Text = "0Y2ZY28TK4V5VHM424"
        End If
        If TextBox3.Text = "770" Then
            TextBox4.Text = "Z4O29C01XZ00TQX7M8"
        End If
        If TextBox3.Text = "771" Then
            TextBox4.Text = "2B3Z6H4Q904UQT2QX7"
        End If
        If TextBox3.Text = "772" Then
            TextBox4.Text = "IJQ98H7R9D7J3I2N1O"
        End If
        If TextBox3.Text = "773" Then
            TextBox4.Text = "9B3GZ821E5U2OM7WG1"
        End If
        If TextBox3.Text = "774" Then
            TextBox4.Text = "8RKAC5BV1PZ768158D"
        End If
        If TextBox3.Text = "775" Then
            TextBox4.Text = "YG70XQ2V5Z07114Y4B"
        End If
        If TextBox3.Text = "776" Then
            TextBox4.Text = "7ZM2073F3D57UE84HN"
        End If
        If TextBox3.Text = "777" Then
            TextBox4.Text = "J907KG738B7DN8QRDM"
        End If
        If TextBox3.Text = "778" Then
            TextBox4.Text = "M0T979AU7I4YSYN831"
        End If
        If TextBox3.Text = "779" Then
            TextBox4.Text = "V6H68937ZJP8P86G7R"
        End If
        If TextBox3.Text = "780" Then
            TextBox4.Text = "GH4R81WK685V3608AF"
        End If
        If TextBox3.Text = "781" Then
            TextBox4.Text = "CRQ082O75EM0LI6H62"
        End If
        If TextBox3.Text = "782" Then
            TextBox4.Text = "3X171401A9FPGNKKD6"
        End If
        If TextBox3.Text = "783" Then
            TextBox4.Text = "58YV92TQDXH404SAS7"
        End If
        If TextBox3.Text = "784" Then
            TextBox4.Text = "P0HO5V7X6P8F21HE03"
        End If
        If TextBox3.Text = "785" Then
            TextBox4.Text = "7RMZK272TVI869HD2I"
        End If
        If TextBox3.Text = "786" Then
            TextBox4.Text = "K90870KCD1GHF5O1QO"
        End If
        If TextBox3.Text = "787" Then
            TextBox4.Text = "4D57I5GBX88DOU24V7"
        End If
        If TextBox3.Text = "788" Then
            TextBox4.Text = "9T5215JS329ZD3UC7J"
        End If
        If TextBox3.Text = "789" Then
            TextBox4.Text = "7Y5K65EC2WIG48N9A9"
        End If
        If TextBox3.Text = "790" Then
            TextBox4.Text = "3EV0973AUVE12291NK"
        End If
        If TextBox3.Text = "791" Then
            TextBox4.Text = "V2973RW56R5TG8T6TI"
        End If
        If TextBox3.Text = "792" Then
            TextBox4.Text = "0XW8ZPQ6QEZ813KV28"
        End If
        If TextBox3.Text = "793" Then
            TextBox4.Text = "BZU1GAQ1532R82Y71U"
        End If
        If TextBox3.Text = "794" Then
            TextBox4.Text = "E5Q9098P6O4UP4FGD6"
        End If
        If TextBox3.Text = "795" Then
            TextBox4.Text = "GD9LW6WK18233USH2Z"
        End If
        If TextBox3.Text = "796" Then
            TextBox4.Text = "433XW9NB9U5M2LV34P"
        End If
        If TextBox3.Text = "797" Then
            TextBox4.Text = "VM6APR6Y4X8P9751CR"
        End If
        If TextBox3.Text = "798" Then
            TextBox4.Text = "AQ65512LW2WF6YX7S2"
        End If
        If TextBox3.Text = "799" Then
            TextBox4.Text = "91S835ZOGU8PP252GN"
        End If
        If TextBox3.Text = "800" Then
            TextBox4.Text = "38QMW1613IYSU6R634"
        End If
        ' The chain writes only TextBox4. TextBox5 and editrest are left untouched, so the file
        ' line and the key reach the final comparison and Label1 as they were before the chain.
        If TextBox3.Text = "801" Then
            TextBox4.Text = "DIJ30236H78CDE2R9V"
        End If
        If TextBox3.Text = "802" Then
            TextBox4.Text = "GH4B38N6C2XMGNH089"
        End If
        If TextBox3.Text = "803" Then
            TextBox4.Text = "30Q8BRUKZ3L837YRY5"
        End If
        If TextBox3.Text = "804" Then
            TextBox4.Text = "38EL0O5922ZD2PR0H5"
        End If
        If TextBox3.Text = "805" Then
            TextBox4.Text = "AHY3R67P74Y1B2E553"
        End If
        If TextBox3.Text = "806" Then
            TextBox4.Text = "3145BN3SQ7ZLX9C37S"
        End If
        If TextBox3.Text = "807" Then
            TextBox4.Text = "7G9Y6I0XV19741TG0N"
        End If
        If TextBox3.Text = "808" Then
            TextBox4.Text = "ZD44L049U98BU8HL4B"
        End If
        If TextBox3.Text = "809" Then
            TextBox4.Text = "ZQ0GTKXA968T409T5K"
        End If
        If TextBox3.Text = "810" Then
            TextBox4.Text = "ODM820HJ0NN4O27I2J"
        End If
        If TextBox3.Text = "811" Then
            TextBox4.Text = "M6H0YP43GZ3S83CT3Q"
        End If
        If TextBox3.Text = "812" Then
            TextBox4.Text = "1QIDC0WP32M2DIK194"
        End If
        If TextBox3.Text = "813" Then
            TextBox4.Text = "HJ634YK5PT3YZ4L731"
        End If
        If TextBox3.Text = "814" Then
            TextBox4.Text = "132Q3YUO0D12L6ZB8X"
        End If
        If TextBox3.Text = "815" Then
            TextBox4.Text = "892C5X8QD2OWT25OG8"
        End If
        If TextBox3.Text = "816" Then
            TextBox4.Text = "H51PPN0V95PE60X2G4"
        End If
        If TextBox3.Text = "817" Then
            TextBox4.Text = "42E5CBLZP4J7YYM130"
        End If
        If TextBox3.Text = "818" Then
            TextBox4.Text = "CNK409509AHU7DN01J"
        End If
        If TextBox3.Text = "819" Then
            TextBox4.Text = "420DZAXOXT85X5NW76"
        End If
        If TextBox3.Text = "820" Then
            TextBox4.Text = "X91ME6B0S41671PO5I"
        End If
        If TextBox3.Text = "821" Then
            TextBox4.Text = "JY6A3010M6SAO5I0F3"
        End If
        If TextBox3.Text = "822" Then
            TextBox4.Text = "YNB722G39W0PJ1933Q"
        End If
        If TextBox3.Text = "823" Then
            TextBox4.Text = "WK242G5C8413Q6P8SQ"
        End If
        If TextBox3.Text = "824" Then
            TextBox4.Text = "G7A0SD37KH4398J2UL"
        End If
        If TextBox3.Text = "825" Then
            TextBox4.Text = "U9U6RA2D490KEY7262"
        End If
        If TextBox3.Text = "826" Then
            TextBox4.Text = "2LS61PU2KH0BYP8R96"
        End If
        If TextBox3.Text = "827" Then
            TextBox4.Text = "T1C3T58LUCR8SC26O2"
        End If
        If TextBox3.Text = "828" Then
            TextBox4.Text = "Q73IXJJ17468NX3BE6"
        End If
        If TextBox3.Text = "829" Then
            TextBox4.Text = "O9FP8PMSC574M9G97F"
        End If
        If TextBox3.Text = "830" Then
            TextBox4.Text = "7NDT32F4Y6BLK534F9"
        End If
        If TextBox3.Text = "831" Then
            TextBox4.Text = "14V56Z3E5NU4Z1WHO6"
        End If
        If TextBox3.Text = "832" Then
            TextBox4.Text = "4KQIP0P9475T7BH7K4"
        End If
        If TextBox3.Text = "833" Then
            TextBox4.Text = "V7Y08RX84Y157SZPQ9"
        End If
        If TextBox3.Text = "834" Then
            TextBox4.Text = "XT8C1MU1QXJ13477DG"
        End If
        If TextBox3.Text = "835" Then
            TextBox4.Text = "54959HR95XO9OJ5ZNC"
        End If
        If TextBox3.Text = "836" Then
            TextBox4.Text = "XM2C1I444CN9EM34H8"
        End If
        If TextBox3.Text = "837" Then
            TextBox4.Text = "28B83Q7QV07KD74AU7"
        End If
        If TextBox3.Text = "838" Then
            TextBox4.Text = "QI9SXS0I89P0Q2F639"
        End If
        If TextBox3.Text = "839" Then
            TextBox4.Text = "B54IVAM8G697A63PN6"
        End If
        If TextBox3.Text = "840" Then
            TextBox4.Text = "58AB60WCMS9LEK423X"
        End If
        If TextBox3.Text = "841" Then
            TextBox4.Text = "FN18T265LG735N5EKQ"
        End If
        If TextBox3.Text = "842" Then
            TextBox4.Text = "33I8EM15A5C3Z818IM"
        End If
        If TextBox3.Text = "843" Then
            TextBox4.Text = "9K24F996H53E1H1GYI"
        End If
        If TextBox3.Text = "844" Then
            TextBox4.Text = "QQR46L806EZMV60V16"
        End If
        If TextBox3.Text = "845" Then
            TextBox4.Text = "24C76VB39CEGT4H04C"
        End If
        If TextBox3.Text = "846" Then
            TextBox4.Text = "I41O1X1678QWP4K03P"
        End If
        If TextBox3.Text = "847" Then
            TextBox4.Text = "3UZ2GV164OMW1Y7P2B"
        End If
        If TextBox3.Text = "848" Then
            TextBox4.Text = "3J7R956C9ZO9K9MQ15"
        End If
        If TextBox3.Text = "849" Then
            TextBox4.Text = "PZ29YB6JA5F234H1DO"
        End If
        If TextBox3.Text = "850" Then
            TextBox4.Text = "ZJV76M797RMX02D5M4"
        End If
        If TextBox3.Text = "851" Then
            TextBox4.Text = "EVZ63KJ2BP81YXK731"
        End If
        If TextBox3.Text = "852" Then
            TextBox4.Text = "207TW21AF5N99X95ZH"
        End If
        If TextBox3.Text = "853" Then
            TextBox4.Text = "ZTO0WCZL45265B9VK0"
        End If
        If TextBox3.Text = "854" Then
            TextBox4.Text = "98EZS56U8H2Z5M77VZT"
        End If
        If TextBox3.Text = "855" Then
            TextBox4.Text = "128BL5JSD6UDO48ZU34"
        End If
        If TextBox3.Text = "856" Then
            TextBox4.Text = "29KA99Z9GSGP2L8X090"
        End If
        If TextBox3.Text = "857" Then
            TextBox4.Text = "X3P1926S9JO2KRR8U02"
        End If
        If TextBox3.Text = "858" Then
            TextBox4.Text = "F6WLOX053ENS6531Q3E"
        End If
        If TextBox3.Text = "859" Then
            TextBox4.Text = "JT4XR5M940ZL6O4282E"
        End If
        If TextBox3.Text = "860" Then
            TextBox4.Text = "Y6D53H7OCKP246Y3Z6N"
        End If
        If TextBox3.Text = "861" Then
            TextBox4.Text = "72J1429P7GQE6L9WP2B"
        End If
        If TextBox3.Text = "862" Then
            TextBox4.Text = "7J84U4Y3P4E5Y699DYX"
        End If
        If TextBox3.Text = "863" Then
            TextBox4.Text = "67685XAM8UIH5VE4P44"
        End If
        If TextBox3.Text = "864" Then
            TextBox4.Text = "AB661O454SNAM50GSF0"
        End If
        If TextBox3.Text = "865" Then
            TextBox4.Text = "756KT0OAF7II29F862S"
        End If
        If TextBox3.Text = "866" Then
            TextBox4.Text = "36CS1Z0TWRX55G7U675"
        End If
        If TextBox3.Text = "867" Then
            TextBox4.Text = "JA89X2L48WYN2YO4209"
        End If
        If TextBox3.Text = "868" Then
            TextBox4.Text = "97XQ90A5M3HT506TMJB"
        End If
        If TextBox3.Text = "869" Then
            TextBox4.Text = "R0C531CQ5DY9Q1V9M2Z"
        End If
        If TextBox3.Text = "870" Then
            TextBox4.Text = "72CF558Q27CU45SVC9K"
        End If
        If TextBox3.Text = "871" Then
            TextBox4.Text = "MIL492JN4VI885H888G"
        End If
        If TextBox3.Text = "872" Then
            TextBox4.Text = "EN8643O08LXIN7C3K41"
        End If
        If TextBox3.Text = "873" Then
            TextBox4.Text = "4L8XA7D84V658YBN5Z2"
        End If
        If TextBox3.Text = "874" Then
            TextBox4.Text = "C6L52NJHZ6T97KP91Z8"
        End If
        If TextBox3.Text = "875" Then
            TextBox4.Text = "162Q7B6ST2WGBX312V9"
        End If
        If TextBox3.Text = "876" Then
            TextBox4.Text = "XUR8V337R5IS045O03U"
        End If
        If TextBox3.Text = "877" Then
            TextBox4.Text = "2C1V09TGN125N1IN0B1"
        End If
        If TextBox3.Text = "878" Then
            TextBox4.Text = "325ICUT43M2LU1PG6L6"
        End If
        If TextBox3.Text = "879" Then
            TextBox4.Text = "39OYF7BX7D3G36QYV07"
        End If
        If TextBox3.Text = "880" Then
            TextBox4.Text = "QOMH23C6L8TQ969D826"
        End If
        If TextBox3.Text = "881" Then
            TextBox4.Text = "C3BTC14TIH6EI689L81"
        End If
        If TextBox3.Text = "882" Then
            TextBox4.Text = "1VX4KU9390RV9RM56SA"
        End If
        If TextBox3.Text = "883" Then
            TextBox4.Text = "TI2SFB122125W2X0W1X"
        End If
        If TextBox3.Text = "884" Then
            TextBox4.Text = "48MJDVU790WFW54DR06"
        End If
        If TextBox3.Text = "885" Then
            TextBox4.Text = "STN548V28EO8LY2H6H3"
        End If
        If TextBox3.Text = "886" Then
            TextBox4.Text = "EQR0037Y5L56N4U5FJJ"
        End If
        If TextBox3.Text = "887" Then
            TextBox4.Text = "0Z1Q7XUWO3369CY2XS4"
        End If
        If TextBox3.Text = "888" Then
            TextBox4.Text = "9U6S6CM88R521IRCYM2"
        End If
        If TextBox3.Text = "889" Then
            TextBox4.Text = "N9R008UM8YP8D44R0BN"
        End If
        If TextBox3.Text = "890" Then
            TextBox4.Text = "OT97C19HY162SX6R2RS"
        End If
        If TextBox3.Text = "891" Then
            TextBox4.Text = "BCF55423C6KD53XO53I"
        End If
        If TextBox3.Text = "892" Then
            TextBox4.Text = "HD7JY5861ULW8TG4P72"
        End If
        If TextBox3.Text = "893" Then
            TextBox4.Text = "DG3WH1X008A2W98G21P"
        End If
        If TextBox3.Text = "894" Then
            TextBox4.Text = "B92NJJ81JWG9287BIF3"
        End If
        If TextBox3.Text = "895" Then
            TextBox4.Text = "EYGHJ57K9IM16L9O278"
        End If
        If TextBox3.Text = "896" Then
            TextBox4.Text = "8N23R9B2YNNMSN07630"
        End If
        If TextBox3.Text = "897" Then
            TextBox4.Text = "E7RG06FHCQ6M772E26G"
        End If
        If TextBox3.Text = "898" Then
            TextBox4.Text = "3A8706O99EJ5SIF51VJ"
        End If
        If TextBox3.Text = "899" Then
            TextBox4.Text = "L2V2062BKW4J1D6Y7I4"
        End If
        If TextBox3.Text = "900" Then
            TextBox4.Text = "I26HP5LI4TF5383XWO1"
        End If
        ' The strings in these blocks are used only through TextBox4 and the equality test against
        ' the file's first line. TextBox4 is hidden at the start of the load, so the selected
        ' string is never displayed by this method.
        If TextBox3.Text = "901" Then
            TextBox4.Text = "DC4488YX4G8HY962C9A"
        End If
        If TextBox3.Text = "902" Then
            TextBox4.Text = "30GECQJ4HS1N83O250A"
        End If
        If TextBox3.Text = "903" Then
            TextBox4.Text = "7EEL904DT8T78GN4N7B"
        End If
        If TextBox3.Text = "904" Then
            TextBox4.Text = "JPTZD380L78M5ZN859M"
        End If
        If TextBox3.Text = "905" Then
            TextBox4.Text = "VS9O6Y05J14CJ5974AO"
        End If
        If TextBox3.Text = "906" Then
            TextBox4.Text = "I5PQ05E2Z3837IIGQ4L"
        End If
        If TextBox3.Text = "907" Then
            TextBox4.Text = "790TBEX630S9F0JF54J"
        End If
        If TextBox3.Text = "908" Then
            TextBox4.Text = "45746QBKO9Z4KJGD30B"
        End If
        If TextBox3.Text = "909" Then
            TextBox4.Text = "9PO31P0107GRR7OB1GO"
        End If
        If TextBox3.Text = "910" Then
            TextBox4.Text = "8R4GTF4N30K067PN8NU"
        End If
        If TextBox3.Text = "911" Then
            TextBox4.Text = "D275X8G8XRX61148FW"
        End If
        If TextBox3.Text = "912" Then
            TextBox4.Text = "O089M8K77C5UMD3K4ZN"
        End If
        If TextBox3.Text = "913" Then
            TextBox4.Text = "XS04PM575F3TRZ5UD37"
        End If
        If TextBox3.Text = "914" Then
            TextBox4.Text = "7DRP6MPZ0415JC1T52W"
        End If
        If TextBox3.Text = "915" Then
            TextBox4.Text = "7163YROVE262FX8QP81"
        End If
        If TextBox3.Text = "916" Then
            TextBox4.Text = "U97H42D4B84OXM1V7J6"
        End If
        If TextBox3.Text = "917" Then
            TextBox4.Text = "X58S0ZT6FH8VT79TN37"
        End If
        If TextBox3.Text = "918" Then
            TextBox4.Text = "F961ZB111TA619GA2CV"
        End If
        If TextBox3.Text = "919" Then
            TextBox4.Text = "6SZ6GY23H1C1G03K8IQ"
        End If
        If TextBox3.Text = "920" Then
            TextBox4.Text = "E830OXEGE4W60F0I998"
        End If
        If TextBox3.Text = "921" Then
            TextBox4.Text = "NU7XH4376RT2559IVT5"
        End If
        If TextBox3.Text = "922" Then
            TextBox4.Text = "12E68I737WDXCR4E5CA"
        End If
        If TextBox3.Text = "923" Then
            TextBox4.Text = "DR9OC0N8G46SN83TN25"
        End If
        If TextBox3.Text = "924" Then
            TextBox4.Text = "48FS959CUD3IY84G4YR"
        End If
        If TextBox3.Text = "925" Then
            TextBox4.Text = "0N887RA7H4UT5O9GM30"
        End If
        If TextBox3.Text = "926" Then
            TextBox4.Text = "U35NX4T595M96V31GLN"
        End If
        If TextBox3.Text = "927" Then
            TextBox4.Text = "6YXID90D50D80N9N7ZZ"
        End If
        If TextBox3.Text = "928" Then
            TextBox4.Text = "2CHZ60K7LW160PSG99P"
        End If
        If TextBox3.Text = "929" Then
            TextBox4.Text = "SQ1AD23XLK3995P9G01"
        End If
        If TextBox3.Text = "930" Then
            TextBox4.Text = "LC871C8J4M996GE2J3J"
        End If
        If TextBox3.Text = "931" Then
            TextBox4.Text = "D820K22F89WVRC69CA7"
        End If
        If TextBox3.Text = "932" Then
            TextBox4.Text = "7326LE7E6R09CMBI8W4"
        End If
        If TextBox3.Text = "933" Then
            TextBox4.Text = "YVW3I6Z355V32E5Z3D8"
        End If
        If TextBox3.Text = "934" Then
            TextBox4.Text = "19A5GS3VQ34EHS2PQ88"
        End If
        If TextBox3.Text = "935" Then
            TextBox4.Text = "MT4W4K022PE6F0B02X4"
        End If
        If TextBox3.Text = "936" Then
            TextBox4.Text = "109UYXQT544H88K78OL"
        End If
        If TextBox3.Text = "937" Then
            TextBox4.Text = "30MLJ40E66YMVW809W9"
        End If
        If TextBox3.Text = "938" Then
            TextBox4.Text = "62BDNUJ4NS82872U72C"
        End If
        If TextBox3.Text = "939" Then
            TextBox4.Text = "7765M05TIPN9NK261CW"
        End If
        If TextBox3.Text = "940" Then
            TextBox4.Text = "376UQCX9N50TV35K0WY"
        End If
        If TextBox3.Text = "941" Then
            TextBox4.Text = "1731U4Q08VPPATQ4QD6"
        End If
        If TextBox3.Text = "942" Then
            TextBox4.Text = "1Z38I7D0B6BL3WJAN16"
        End If
        If TextBox3.Text = "943" Then
            TextBox4.Text = "0X537K6YDL6YKS7935D"
        End If
        If TextBox3.Text = "944" Then
            TextBox4.Text = "BU4N4E9E42LK98LBE31"
        End If
        If TextBox3.Text = "945" Then
            TextBox4.Text = "R18JIHTD13H1261W6UX"
        End If
        If TextBox3.Text = "946" Then
            TextBox4.Text = "0RBL109HRV07AM6N0V2"
        End If
        If TextBox3.Text = "947" Then
            TextBox4.Text = "KD84DY01A2R6DP0Q2B1"
        End If
        If TextBox3.Text = "948" Then
            TextBox4.Text = "3170VT88CN6KI6A57QW"
        End If
        If TextBox3.Text = "949" Then
            TextBox4.Text = "LDV63K24FP94OZ7P35M"
        End If
        If TextBox3.Text = "950" Then
            TextBox4.Text = "ALC129JD9411QYX35U6"
        End If
        If TextBox3.Text = "951" Then
            TextBox4.Text = "W88A5Z8P796K7ZG5OE0M"
        End If
        If TextBox3.Text = "952" Then
            TextBox4.Text = "9Y94B64L3V55TJJ0S0AS"
        End If
        If TextBox3.Text = "953" Then
            TextBox4.Text = "O78Y9V021NIW3B3P52VQ"
        End If
        If TextBox3.Text = "954" Then
            TextBox4.Text = "8HF7654P55N8QZ9ONJH6"
        End If
        If TextBox3.Text = "955" Then
            TextBox4.Text = "7I2X3GL886M69GTG81SD"
        End If
        If TextBox3.Text = "956" Then
            TextBox4.Text = "X2BM4BO215T68XIP33V0"
        End If
        If TextBox3.Text = "957" Then
            TextBox4.Text = "2E32Q2DB2W6EG7YK4L75"
        End If
        If TextBox3.Text = "958" Then
            TextBox4.Text = "08T23RJWFR960M4ARL47"
        End If
        If TextBox3.Text = "959" Then
            TextBox4.Text = "V79N2N8HC8E18OWM6P68"
        End If
        If TextBox3.Text = "960" Then
            TextBox4.Text = "OGZ1ZN64DS91S81793SC"
        End If
        If TextBox3.Text = "961" Then
            TextBox4.Text = "5T195G0FMR1U180MT0ET"
        End If
        If TextBox3.Text = "962" Then
            TextBox4.Text = "05538ABLU67U7EFC83KZ"
        End If
        If TextBox3.Text = "963" Then
            TextBox4.Text = "01LS7I4SG3M6O644FV4T"
        End If
        If TextBox3.Text = "964" Then
            TextBox4.Text = "71EH6309J590IH8WWCBS"
        End If
        If TextBox3.Text = "965" Then
            TextBox4.Text = "LBK534VP16W93D71QKR1"
        End If
        If TextBox3.Text = "966" Then
            TextBox4.Text = "96B26R0RHJX57N438HSF"
        End If
        If TextBox3.Text = "967" Then
            TextBox4.Text = "X25MQ7H0L3YC90632ULV"
        End If
        If TextBox3.Text = "968" Then
            TextBox4.Text = "00AU2A30K6LL3C0T0E2D"
        End If
        If TextBox3.Text = "969" Then
            TextBox4.Text = "433Q5E55HV3JSV6SM7J6"
        End If
        If TextBox3.Text = "970" Then
            TextBox4.Text = "BO8O66AA9H492EEF790J"
        End If
        If TextBox3.Text = "971" Then
            TextBox4.Text = "B2AS5E22Q2BK5E5Z6I42"
        End If
        If TextBox3.Text = "972" Then
            TextBox4.Text = "P7P42LB2478X6I1JX0DT"
        End If
        If TextBox3.Text = "973" Then
            TextBox4.Text = "526YE46GTQSVH0837A5Z"
        End If
        If TextBox3.Text = "974" Then
            TextBox4.Text = "E223M5M1B50YWWW6X23T"
        End If
        If TextBox3.Text = "975" Then
            TextBox4.Text = "6701ZF54I77CR3BE0KVX"
        End If
        If TextBox3.Text = "976" Then
            TextBox4.Text = "5B3Y9IV1U04S272L1PHC"
        End If
        If TextBox3.Text = "977" Then
            TextBox4.Text = "23U6BA8A0RK52L0T5R0Y"
        End If
        If TextBox3.Text = "978" Then
            TextBox4.Text = "38V6WII7VFW89D072YV4"
        End If
        If TextBox3.Text = "979" Then
            TextBox4.Text = "5GN0OV6U580CC378X5DW"
        End If
        If TextBox3.Text = "980" Then
            TextBox4.Text = "8M5JYMF608552LTSJU65"
        End If
        If TextBox3.Text = "981" Then
            TextBox4.Text = "6U30AY89US34VUNHI718"
        End If
        If TextBox3.Text = "982" Then
            TextBox4.Text = "40D6Q63DI5Y1HT3I44WB"
        End If
        If TextBox3.Text = "983" Then
            TextBox4.Text = "43B3H8VB5JY0962H8GRT"
        End If
        If TextBox3.Text = "984" Then
            TextBox4.Text = "49372PPU3DK5G9M0K7NN"
        End If
        If TextBox3.Text = "985" Then
            TextBox4.Text = "AN3QYW6500CEF79698WT"
        End If
        If TextBox3.Text = "986" Then
            TextBox4.Text = "FS9RR230O40X9BEY62M6"
        End If
        If TextBox3.Text = "987" Then
            TextBox4.Text = "AF2KEY0194YGET825Y27"
        End If
        If TextBox3.Text = "988" Then
            TextBox4.Text = "EWO2E9K632M3J58W0LA6"
        End If
        If TextBox3.Text = "989" Then
            TextBox4.Text = "W8N24B7Q8ZM0XY1B1P13"
        End If
        If TextBox3.Text = "990" Then
            TextBox4.Text = "736R0SAK0C65VEW37X5A"
        End If
        If TextBox3.Text = "991" Then
            TextBox4.Text = "L8RK166SO80TS0MJM803"
        End If
        If TextBox3.Text = "992" Then
            TextBox4.Text = "61RX78WK76RB4H46D8UE"
        End If
        If TextBox3.Text = "993" Then
            TextBox4.Text = "8B751PNV79ZB8P68L6MQ"
        End If
        If TextBox3.Text = "994" Then
            TextBox4.Text = "76I7DR1FF2L9VOT1996B"
        End If
        If TextBox3.Text = "995" Then
            TextBox4.Text = "1KE63BU2UX1720TK2K9P"
        End If
        If TextBox3.Text = "996" Then
            TextBox4.Text = "9G0I6L0AHG825E6YEP72"
        End If
        If TextBox3.Text = "997" Then
            TextBox4.Text = "V5MIU73SL10Y19X95I0R"
        End If
        If TextBox3.Text = "998" Then
            TextBox4.Text = "145DU2X0LDC7M0R5P94S"
        End If
        If TextBox3.Text = "999" Then
            TextBox4.Text = "9L2MXJ02O1YF76G1I3C8"
        End If
        ' Key "1000" is the last key and is reached only when Rnd() lies from 0.999 up to but not
        ' including 1. Rnd never returns 1, so no draw goes past this key.
        If TextBox3.Text = "1000" Then
            TextBox4.Text = "484X63U2SSDIYRF832J1"
        End If

        ' Label1 is built from editrest, not from TextBox3, so any text that was already in
        ' TextBox3 does not appear here. With editrest "457" the label shows the fixed prefix,
        ' then 457, then the fixed suffix.
        Label1.Text = "911" & editrest.Text & "AT01F"

        ' Label2 gets a fixed caption at every load, replacing any text set in the designer.
        Label2.Text = "ID"

        'INPUT DA DATABASE ACCESS

        Dim dt23

        ' dt23 is declared without a type, so it is an Object that holds the fill count. If the
        ' fill below throws, dt23 is never assigned and stays Nothing for the checks that follow.
        Try

            ' Fill returns the number of rows it added or refreshed in the Oggetto table of A101,
            ' and that count, not the table's running total, goes into dt23. Example: a fill that
            ' brings in 51 rows stores 51.
            dt23 = OleDbDataAdapter1.Fill(Me.A101, "Oggetto")

        Catch ex As Exception

            ' The error text is shown and the load continues with dt23 still Nothing, so the count
            ' check below sees no rows.
            MessageBox.Show(ex.Message)

        End Try

        ' This is an exact, case-sensitive text comparison between the file's first line and the
        ' string chosen by the key. A match takes precedence over the count check, so when the two
        ' are equal the Info form is not shown, however many rows the Oggetto fill returned.
        If TextBox5.Text = TextBox4.Text Then
            dt23 = 0
            ' On a match, LinkLabel10, 11 and 12 are hidden and LinkLabel14, 15 and Label3 are
            ' shown, swapping one set of links for the other. These are the only visibility
            ' changes this method makes to LinkLabel10 to 12.
            LinkLabel10.Visible = False

            LinkLabel11.Visible = False

            LinkLabel12.Visible = False

            LinkLabel14.Visible = True

            LinkLabel15.Visible = True

            ' Label3 was hidden at the start of the load, so after this method it is visible only
            ' when the file line matched.
            Label3.Visible = True

        Else
            ' This check is reached only when the strings differ. The late-bound comparison on the
            ' Object dt23 treats 51 or more rows as over the limit and exactly 50 as not. If the
            ' Oggetto fill failed, dt23 is still Nothing, which compares as zero, so the form
            ' stays open.
            If dt23 > 50 Then
                Dim objForm17 As New Info

                ' ShowDialog blocks this Load handler until the Info form is closed, so the Close
                ' below runs only after the user dismisses it.
                objForm17.ShowDialog()

                ' The form closes from inside its own Load handler once Info has been dismissed,
                ' so on this path the link labels set up above are not used.
                Me.Close()


            End If

        End If

    End Sub

End Class
