Option Compare Text

''' <summary>
''' Dialog that adds one device to a chosen project. The category radio buttons fill the model list,
''' OK_Button_Click maps the model name to a device class, and the project's device list stores the
''' new device keyed by its serial number. Option Compare Text makes the = comparisons and Select
''' Case labels in this file case-insensitive.
''' </summary>
Public Class dialog_add_device

    ''' <summary>
    ''' Runs in four stages: three input checks, the project lookup with a duplicate-serial check, a
    ''' rewrite of the chosen list text into test_string, and one Select Case branch that wraps the
    ''' base obdavio_device in a model class and stores it in the project. After the Select, the
    ''' main tree is refreshed and the dialog closes. The branches read Seriennummer1.Text and
    ''' ListBox2.SelectedItem again instead of caching them, so both controls must keep their values
    ''' until the method ends.
    ''' </summary>
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' Assigned before any check, so the early Exit Sub paths below leave the form's
        ' DialogResult at OK rather than at None.
        DialogResult = System.Windows.Forms.DialogResult.OK

        ' Each failed check shows a message and returns before anything is added to the project.
        If lb_projekt.SelectedItems.Count = 0 Then
            ' set_string is called with a numeric id and a German default text. This is the
            ' pattern used for every user-visible string in this file, including the captions set
            ' in dialog_add_device_Load.
            MessageBox.Show(set_string(280, "Bitte ein Projekt auswählen"))
            Exit Sub
        End If

        ' The serial box accepts at most 7 characters (MaxLength in the designer). Only an empty
        ' entry is rejected here.
        If Seriennummer1.Text = "" Then
            ' Whitespace-only text passes this test, because the text is compared with the empty
            ' string and nothing trims it first.
            MessageBox.Show(set_string(281, "Bitte eine Seriennummer eintragen"))
            Exit Sub
        End If

        ' Switching the category empties the model list but leaves OK enabled.
        If ListBox2.SelectedItems.Count = 0 Then
            ' Id 13 is the same id Label2 gets in dialog_add_device_Load, so this message repeats
            ' the label's own caption.
            MessageBox.Show(set_string(13, "Gerät wählen:"))
            Exit Sub
        End If

        ' gerät is the base object that every model class below receives. All constructors take it
        ' as their first argument except Pet04Device, which takes it second. The dummy branch also
        ' writes i_treenode on it directly.
        Dim gerät As New obdavio_device
        Dim projekt As obdavio_project

        ' lb_projekt holds the project names filled in dialog_add_device_Load, and the same name
        ' is the key into o_projektliste. The shown text and the key must therefore stay the same
        ' string.
        projekt = form_main.o_projektliste.Item(lb_projekt.SelectedItem)

        ' The device list is keyed by the serial-number text, as the Add calls below show. This
        ' check keeps a second device with the same serial out of the project before any object is
        ' built.
        If projekt.geraeteliste.Contains(Seriennummer1.Text) Then
            ' On this path the gerät created above is simply dropped, and the device already
            ' stored under this serial is left as it was.
            MessageBox.Show(set_string(282, "Seriennummer bereits vorhanden"))
            Exit Sub
        End If

        ' Set on the base object before any branch wraps it. Most branches assign serialnumber
        ' again on the wrapper after standard().
        gerät.serialnumber = Seriennummer1.Text

        ' test_string starts as the list text and is rewritten only for TKAS and TKIS names. Every
        ' other entry reaches the Select Case unchanged, which is why most branches can match on
        ' the literal text the category handlers add.
        Dim test_string As String
        'Abfangen von doppelten geräte namen, ohne dass eine anpassung der geräteklasse nötig ist
        test_string = ListBox2.SelectedItem


        ' Collapses the TKAS model names onto four family keys for the Select Case below. The
        ' LS914 and 2914 families are excluded and keep their own names, so they reach the
        ' TkasiDevice case. The exclusions are substring tests: "TKASLS914W" already covers
        ' "TKASLS914WW", and "TKASAL2914" covers "TKASAL2914AN". StartsWith and Contains are .NET
        ' methods and stay case-sensitive whatever Option Compare says, so these prefixes must
        ' match the upper case of the list entries.
        If test_string.StartsWith("TKAS") And Not test_string.Contains("TKASLS914W") And Not test_string.Contains("TKASLS914WW") And Not test_string.Contains("TKASLS914LG") And Not test_string.Contains("TKASLS914SW") And Not test_string.Contains("TKASAL2914") And Not test_string.Contains("TKASES2914") And Not test_string.Contains("TKASAL2914AN") Then
            ' TKASV has to be tested inside the TKAS branch because every TKASV name also starts
            ' with TKAS. A "114" anywhere in the name selects the 1-4 key, and anything else
            ' selects the 2-8 key. Example: "TKASVES128A" becomes "BELSAVEX ASV 2-8", and
            ' "TKASAL114WW" becomes "BELSAVEX AS 1-4".
            If test_string.StartsWith("TKASV") Then
                ' Contains("114") searches the whole name, so the digits could sit anywhere. In
                ' the rb_aussenstation list, every TKASV entry has either 114 or 128 right after
                ' its two-letter code.
                If test_string.Contains("114") Then
                    test_string = "BELSAVEX ASV 1-4"
                Else
                    test_string = "BELSAVEX ASV 2-8"
                End If
            Else
                ' Plain TKAS names land here. Example: "TKASES114" becomes "BELSAVEX AS 1-4", and
                ' "TKASAL128AWW" has no 114, so it becomes "BELSAVEX AS 2-8".
                If test_string.Contains("114") Then
                    test_string = "BELSAVEX AS 1-4"
                Else
                    test_string = "BELSAVEX AS 2-8"
                End If

            End If
        ElseIf test_string.StartsWith("TKIS") Then
            ' TKIS names are split by prefix. TKISV goes to the ISV key, TKISA5 goes to "ISW42x0",
            ' and everything else goes to the IS key, including the LS914 and 2914 names. Example:
            ' "TKISA514AW" becomes "ISW42x0", while "TKISASM514W" becomes "BELSAVEX IS" because it
            ' continues TKISAS, not TKISA5.
            If test_string.StartsWith("TKISV") Then
                ' Tested before the Else so that TKISV names reach "BELSAVEX ISV" instead of
                ' falling through to the IS key. This includes TKISVLS914W and the TKISV 2914
                ' names, which the TKAS exclusions above do not concern.
                test_string = "BELSAVEX ISV"
            ElseIf test_string.StartsWith("TKISA5") Then
                ' In the rb_Innenstation list, only the eight TKISA514A entries begin with TKISA5.
                ' They are built as E60Device in the "ISW42x0" case.
                test_string = "ISW42x0"
            Else
                ' The Else catches the TKISASM, TKISACM and TKISCDM names as well as the TKIS
                ' LS914 and 2914 names. All of them become a BelsavexIsDevice with 1 as the second
                ' argument.
                test_string = "BELSAVEX IS"
            End If
        End If

        'Auswahl des geläts
        Select Case test_string
            ' The four BELSAVEX AS and ASV keys can arrive either from the mapping above or
            ' directly from the list. rb_aussenstation also adds these four literal names, and
            ' since they start with "BELSAVEX", not "TKAS", they pass the mapping unchanged.
            Case "BELSAVEX AS 1-4"
                ' Each Case declares its own locals, so names such as as1, nummer, tc50 and tki
                ' can be reused across branches without clashing.
                Dim as1 As BelsavexAsDevice
                ' The third argument is 1 for the AS keys and 2 for the ASV keys. The 1-4 versus
                ' 2-8 distinction reaches the device only through the model name passed in.
                as1 = New BelsavexAsDevice(gerät, ListBox2.SelectedItem, 1)
                ' Every branch adds the device to the project before calling standard(), so the
                ' device is already in geraeteliste while its defaults are applied.
                projekt.geraeteliste.Add(as1, Seriennummer1.Text)
                as1.standard()
                ' erkannt = True is set only after standard() has run. Every device-creating
                ' branch sets it except the dummy case.
                as1.erkannt = True

            Case "BELSAVEX ASV 1-4"
                Dim as1 As BelsavexAsDevice
                as1 = New BelsavexAsDevice(gerät, ListBox2.SelectedItem, 2)
                projekt.geraeteliste.Add(as1, Seriennummer1.Text)
                as1.standard()
                as1.erkannt = True

            ' The 2-8 branches make exactly the same call as their 1-4 counterparts. For example,
            ' "TKASAL128" and "TKASAL114" both end in New BelsavexAsDevice(gerät, name, 1), and
            ' only the name text tells them apart.
            Case "BELSAVEX AS 2-8"
                Dim as1 As BelsavexAsDevice
                as1 = New BelsavexAsDevice(gerät, ListBox2.SelectedItem, 1)
                projekt.geraeteliste.Add(as1, Seriennummer1.Text)
                as1.standard()
                as1.erkannt = True

            Case "BELSAVEX ASV 2-8"
                Dim as1 As BelsavexAsDevice
                as1 = New BelsavexAsDevice(gerät, ListBox2.SelectedItem, 2)
                projekt.geraeteliste.Add(as1, Seriennummer1.Text)
                as1.standard()
                as1.erkannt = True

            ' The TKAS models excluded by the mapping above arrive here under their own names.
            Case "BELSAVEX Etagenstation Audio", "TKASLS914W", "TKASLS914WW", "TKASLS914LG", "TKASLS914SW", "TKASAL2914", "TKASES2914", "TKASAL2914AN"
                ' TkasiDevice takes no variant number. The eight names that share this case are
                ' told apart only by ListBox2.SelectedItem, which is passed as the model name.
                Dim as1 As TkasiDevice
                as1 = New TkasiDevice(gerät, ListBox2.SelectedItem)
                projekt.geraeteliste.Add(as1, Seriennummer1.Text)
                as1.standard()
                as1.erkannt = True

            Case "BELSAVEX IS"
                ' Both IS branches pass 4095 as the third argument. The BVS30, BVS25, NBV3210 and
                ' VBVS30 branches pass the same value to their own classes.
                Dim is20 As BelsavexIsDevice
                ' The second argument is 1 for IS and 2 for ISV, the same split as in the AS
                ' cases.
                is20 = New BelsavexIsDevice(gerät, 1, 4095)
                ' s_name is set before standard() here, so if standard() assigns s_name, its value
                ' replaces this one. Names follow the pattern model name plus ":".
                is20.s_name = ListBox2.SelectedItem & ":"
                ' The name comes from the list text, not from the family key. So "TKISCDM514GR" is
                ' stored with s_name "TKISCDM514GR:", although every IS model shares one class and
                ' one variant.
                projekt.geraeteliste.Add(is20, Seriennummer1.Text)
                is20.standard()
                is20.erkannt = True

            Case "BELSAVEX ISV"
                Dim is20 As BelsavexIsDevice
                is20 = New BelsavexIsDevice(gerät, 2, 4095)
                is20.s_name = ListBox2.SelectedItem & ":"
                projekt.geraeteliste.Add(is20, Seriennummer1.Text)
                is20.standard()
                is20.erkannt = True

            ' AFP10000, like most single-name cases below, passes only gerät, so the class alone
            ' fixes the model.
            Case "AFP10000"
                Dim afp10000 As New Afp10000Device(gerät)
                projekt.geraeteliste.Add(afp10000, Seriennummer1.Text)
                afp10000.standard()
                afp10000.erkannt = True

            Case "ASX13001", "ASX13002", "ASX13003", "ASX13004", "ASX13005", "ASX13006"
                ' Int16 holds the values 1 to 6. The inner Select lists all six outer values, so
                ' nummer never stays at its default of 0.
                Dim nummer As Int16
                ' The last digit of the ASX1300x name becomes the number, 1 to 6.
                Select Case test_string
                    Case "ASX13001"
                        nummer = 1
                    Case "ASX13002"
                        nummer = 2
                    Case "ASX13003"
                        nummer = 3
                    Case "ASX13004"
                        nummer = 4
                    Case "ASX13005"
                        nummer = 5
                    Case "ASX13006"
                        nummer = 6
                End Select

                ' Trace: "ASX13004" selects nummer 4 and builds Asx1300Device(gerät, 4). The name
                ' text itself is not passed to the class.
                Dim x300 As New Asx1300Device(gerät, nummer)
                projekt.geraeteliste.Add(x300, Seriennummer1.Text)
                x300.standard()
                x300.erkannt = True

            Case "PAK"
                ' PAK passes 0 to PakDevice, and the two VPAK entries below pass 3 to the same
                ' class.
                Dim pak As New PakDevice(gerät, 0)
                projekt.geraeteliste.Add(pak, Seriennummer1.Text)
                pak.standard()
                pak.erkannt = True

            ' "AVC11, VPAK" is one list entry that contains a comma, not two Case values. Case
            ' splits its values only at the commas between the quoted strings.
            Case "AVC11, VPAK", "VPAK0x/2D"
                Dim vpak As New PakDevice(gerät, 3)
                projekt.geraeteliste.Add(vpak, Seriennummer1.Text)
                vpak.standard()
                ' Set after standard(), so this name wins over any name that standard() gives the
                ' device.
                vpak.s_name = ListBox2.SelectedItem & ":"
                vpak.erkannt = True

            Case "PDS"
                ' PDS passes 0 to PdsDevice. VPDC uses the separate VpdsDevice class below.
                Dim pds As New PdsDevice(gerät, 0)
                projekt.geraeteliste.Add(pds, Seriennummer1.Text)
                pds.standard()
                pds.erkannt = True

            Case "VPDC"
                Dim vpds As New VpdsDevice(gerät)
                projekt.geraeteliste.Add(vpds, Seriennummer1.Text)
                vpds.standard()
                vpds.erkannt = True

            Case "PES"
                Dim pes As New PesDevice(gerät)
                projekt.geraeteliste.Add(pes, Seriennummer1.Text)
                pes.standard()
                pes.erkannt = True

            Case "PDT, PET/04"
                ' Pet04Device takes Nothing first and gerät second. Every other constructor in
                ' this method takes gerät in the first position.
                Dim pes As New Pet04Device(Nothing, gerät)
                projekt.geraeteliste.Add(pes, Seriennummer1.Text)
                pes.standard()
                pes.erkannt = True

            Case "DCS263111"
                Dim pes As New Dcs263111Device(gerät)
                projekt.geraeteliste.Add(pes, Seriennummer1.Text)
                pes.standard()
                pes.erkannt = True

            Case "VPEC"
                Dim vpes As New VideoPesDevice(gerät)
                projekt.geraeteliste.Add(vpes, Seriennummer1.Text)
                vpes.standard()
                vpes.erkannt = True

            Case "PUK"
                Dim puk_ As New PukDevice(gerät)
                projekt.geraeteliste.Add(puk_, Seriennummer1.Text)
                puk_.standard()
                puk_.erkannt = True

            ' PUK and PUK-DSP build the same PukDevice. PUK-DSP differs only in its name, which is
            ' set after Add but before standard(), so standard() can still replace it.
            Case "PUK-DSP"
                Dim puk_ As New PukDevice(gerät)
                projekt.geraeteliste.Add(puk_, Seriennummer1.Text)
                puk_.s_name = "PUK-DSP:"
                puk_.standard()
                puk_.erkannt = True

            Case "VPUC,VPUK"
                ' The local has the same name as its class. In the As New clause the name is read
                ' as the type, and in the statements after it as the variable. skyline, ecoos,
                ' fvu1200 and ipakl follow the same pattern below.
                Dim vpuk As New vpuk(gerät)
                projekt.geraeteliste.Add(vpuk, Seriennummer1.Text)
                vpuk.standard()
                vpuk.erkannt = True

            Case "TCU2"
                Dim tcu2 As New tcu(gerät)
                projekt.geraeteliste.Add(tcu2, Seriennummer1.Text)
                tcu2.standard()
                tcu2.erkannt = True

            Case "CAE1001", "CAE1002", "CAE1003", "Iris 01", "Iris 02", "Iris 03"
                ' IrisDevice receives test_string, which for these names equals the list text. So
                ' "CAE1002" and "Iris 02" reach the class under different names.
                Dim iris As New IrisDevice(gerät, test_string)
                projekt.geraeteliste.Add(iris, Seriennummer1.Text)
                iris.standard()
                iris.erkannt = True

            ' TKEBMA216 comes from the belsavex block of rb_aussenstation. It is built as a
            ' Tcu3Device with both flags False, the same as TCU3.
            Case "TCU3", "TKEBMA216"
                Dim tcu3 As New Tcu3Device(gerät, False, False)
                projekt.geraeteliste.Add(tcu3, Seriennummer1.Text)
                tcu3.standard()
                tcu3.erkannt = True

            Case "TCU4"
                Dim tcu4 As New Tcu4Device(gerät, False)
                projekt.geraeteliste.Add(tcu4, Seriennummer1.Text)
                tcu4.standard()
                tcu4.erkannt = True

            Case "ASI11010"
                Dim tcp3 As New Tcp3Device(gerät)
                projekt.geraeteliste.Add(tcp3, Seriennummer1.Text)
                tcp3.standard()
                tcp3.erkannt = True

            Case "AMI11100"
                ' AMI11100 reuses Tcu3Device but sets the second flag to True, while TCU3 and
                ' TKEBMA216 pass False for it.
                Dim ami1110 As New Tcu3Device(gerät, False, True)
                projekt.geraeteliste.Add(ami1110, Seriennummer1.Text)
                ami1110.standard()
                ami1110.erkannt = True

            Case "AMI11110"
                Dim ami11110 As New Ami11110Device(gerät)
                projekt.geraeteliste.Add(ami11110, Seriennummer1.Text)
                ami11110.standard()
                ami11110.erkannt = True

            Case "1 Taster Tastenmodul", "2 Taster Tastenmodul", "3 Taster Tastenmodul", "4 Taster Tastenmodul"
                Dim nummer As Byte
                ' The outer Case admits only the four Taster names, so Case Else is reached only
                ' for "4 Taster Tastenmodul".
                Select Case test_string
                    Case "1 Taster Tastenmodul"
                        nummer = 1
                    Case "2 Taster Tastenmodul"
                        nummer = 2
                    Case "3 Taster Tastenmodul"
                        nummer = 3
                    Case Else
                        nummer = 4
                End Select
                ' KeyButtonModule1090x gets the button count and a fixed 0 as its third argument.
                ' Example: "3 Taster Tastenmodul" gives (gerät, 3, 0).
                Dim ami1090innen As New KeyButtonModule1090x(gerät, nummer, 0)
                projekt.geraeteliste.Add(ami1090innen, Seriennummer1.Text)
                ami1090innen.standard()
                ami1090innen.erkannt = True

            Case "Beleuchtungsmodul"
                ' "Beleuchtungsmodul" is matched as a literal, not through set_string, so this
                ' case works only as long as rb_senakt adds the same literal text.
                Dim ami11400 As New Ami11400Device(gerät)
                projekt.geraeteliste.Add(ami11400, Seriennummer1.Text)
                ami11400.standard()
                ami11400.erkannt = True

            Case "ACL12"
                ' ACL12 is offered under rb_zutritt and becomes an Ami11200Device without a
                ' variant argument.
                Dim ami11200 As New Ami11200Device(gerät)
                projekt.geraeteliste.Add(ami11200, Seriennummer1.Text)
                ami11200.standard()
                ami11200.erkannt = True

            Case "ADIT 100", "ADIT 200", "ADIT 1000", "AMI50"
                Dim nummer As Byte
                ' AMI50 gives 0, ADIT 100 gives 1, ADIT 200 gives 2, and ADIT 1000 gives 3.
                Select Case test_string
                    Case "AMI50"
                        nummer = 0
                    Case "ADIT 100"
                        nummer = 1
                    Case "ADIT 200"
                        nummer = 2
                    Case "ADIT 1000"
                        nummer = 3
                End Select

                ' Trace: "ADIT 200" gives nummer 2 and builds Ami1010Device(gerät, 2).
                Dim ami1010 As New Ami1010Device(gerät, nummer)
                projekt.geraeteliste.Add(ami1010, Seriennummer1.Text)
                ami1010.standard()
                ami1010.erkannt = True

            Case "TCH30", "TCHE30", "TCHEE30", "VTCH30", "VTCHE30", "IMM1500", "TCE31", "TCEE31", "VTC31", "VTCE31", "IMM2500"
                Dim nummer As Int16
                ' Starts at 0, which is also the code for TCH30.
                nummer = 0

                Dim typ As Int16
                ' typ is 1 for the 30-series entries and IMM1500, and 2 for the 31-series entries
                ' and IMM2500. The nummer table below gives matching models from the two series
                ' the same code. Example: "VTCE31" gives typ 2, nummer 14, and "VTCHE30" gives typ
                ' 1, nummer 14.
                If test_string = "TCH30" Or test_string = "TCHE30" Or test_string = "TCHEE30" Or test_string = "VTCH30" Or test_string = "VTCHE30" Or test_string = "IMM1500" Then
                    typ = 1
                Else
                    typ = 2
                End If


                ' TC31 is not in this Case list. Its own branch below builds ImmDevice(gerät, 2,
                ' 0), the typ of the 31-series with the code TCH30 gets here.
                Select Case test_string
                    Case "TCH30"
                        nummer = 0
                    Case "TCHE30", "TCE31"
                        nummer = 1
                    Case "TCHEE30", "TCEE31"
                        nummer = 12
                    Case "VTCH30", "VTC31"
                        nummer = 4
                    Case "VTCHE30", "VTCE31"
                        nummer = 14
                    Case "IMM1500", "IMM2500"
                        nummer = 5
                End Select

                ' Trace: "IMM2500" fails every typ-1 comparison, so it gets typ 2 and nummer 5,
                ' giving ImmDevice(gerät, 2, 5).
                Dim imm_ As New ImmDevice(gerät, typ, nummer)
                projekt.geraeteliste.Add(imm_, Seriennummer1.Text)
                imm_.standard()
                ' Name and serial are assigned after standard(), so these values win over anything
                ' standard() sets for them.
                imm_.s_name = test_string & ":"
                imm_.serialnumber = Seriennummer1.Text
                ' Status "a" on o_stoarage is set in this branch and in most branches from here
                ' on. It is always set after standard(), so its value is the one left once the
                ' defaults are in place.
                imm_.o_stoarage.Status = "a"
                imm_.erkannt = True

            Case "CAI1000", "CAI1100", "CAI1200", "CAI2100", "CAI2200"
                Dim nummer As Int16
                nummer = 0
                ' Same codes as the IMM table above: CAI1000 0, CAI1100 1, CAI1200 12, CAI2100 4,
                ' CAI2200 14.
                Select Case test_string
                    Case "CAI1000"
                        nummer = 0
                    Case "CAI1100"
                        nummer = 1
                    Case "CAI1200"
                        nummer = 12
                    Case "CAI2200"
                        nummer = 14
                    Case "CAI2100"
                        nummer = 4
                End Select
                ' Trace: "CAI2100" gives caixxxx(gerät, 4), the same code VTCH30 and VTC31 get in
                ' the IMM table.
                Dim caixxxx_ As New caixxxx(gerät, nummer)
                projekt.geraeteliste.Add(caixxxx_, Seriennummer1.Text)
                caixxxx_.standard()
                caixxxx_.s_name = test_string & ":"
                caixxxx_.serialnumber = Seriennummer1.Text
                caixxxx_.o_stoarage.Status = "a"
                caixxxx_.erkannt = True

            Case "TC31"
                ' TC31 passes typ 2 and nummer 0 directly. Its name is set before standard() and,
                ' unlike in the IMM branch, not set again afterwards.
                Dim imm_ As New ImmDevice(gerät, 2, 0)
                imm_.s_name = "TC31:"
                projekt.geraeteliste.Add(imm_, Seriennummer1.Text)
                imm_.standard()
                imm_.serialnumber = Seriennummer1.Text
                imm_.o_stoarage.Status = "a"
                imm_.erkannt = True


            Case "TTS25"
                ' TTS25 and TTN/TTF both construct ish, with 0 and 1 as the second argument.
                Dim ish_ As New ish(gerät, 0)
                projekt.geraeteliste.Add(ish_, Seriennummer1.Text)
                ish_.standard()
                ish_.serialnumber = Seriennummer1.Text
                ish_.o_stoarage.Status = "a"
                ish_.erkannt = True

            Case "VTCH50"
                ' VTCH50 passes 0 and VTCH50/2D passes 1 to Vtch50Device. Apart from that, the two
                ' branches are identical.
                Dim ivh3222 As New Vtch50Device(gerät, 0)
                projekt.geraeteliste.Add(ivh3222, Seriennummer1.Text)
                ivh3222.standard()
                ivh3222.serialnumber = Seriennummer1.Text
                ivh3222.o_stoarage.Status = "a"
                ivh3222.erkannt = True


            Case "VTCH50/2D"
                Dim ivh3222 As New Vtch50Device(gerät, 1)
                projekt.geraeteliste.Add(ivh3222, Seriennummer1.Text)
                ivh3222.standard()
                ivh3222.serialnumber = Seriennummer1.Text
                ivh3222.o_stoarage.Status = "a"
                ivh3222.erkannt = True

            Case "TCH50"
                ' Nine entries share Ish3030Configurator, each with its own code: TCH50 0, TC50 1,
                ' TCH50 GFA 2, TC50 GFA 3, TCH50P 4, TC50P 5, TC50 BW 6, ISH3022 7, ISW3340 8.
                Dim ish3030 As New Ish3030Configurator(gerät, 0)
                projekt.geraeteliste.Add(ish3030, Seriennummer1.Text)
                ish3030.standard()
                ish3030.serialnumber = Seriennummer1.Text
                ish3030.o_stoarage.Status = "a"
                ish3030.erkannt = True

            Case "ISH3022"
                Dim ish3022 As New Ish3030Configurator(gerät, 7)
                projekt.geraeteliste.Add(ish3022, Seriennummer1.Text)
                ish3022.standard()
                ish3022.serialnumber = Seriennummer1.Text
                ish3022.o_stoarage.Status = "a"
                ish3022.erkannt = True

            Case "TCH50P"
                Dim tc50p As New Ish3030Configurator(gerät, 4)
                projekt.geraeteliste.Add(tc50p, Seriennummer1.Text)
                tc50p.standard()
                tc50p.serialnumber = Seriennummer1.Text
                tc50p.o_stoarage.Status = "a"
                tc50p.erkannt = True

            Case "TCH50 GFA"
                Dim tc50 As New Ish3030Configurator(gerät, 2)
                projekt.geraeteliste.Add(tc50, Seriennummer1.Text)
                tc50.standard()
                tc50.serialnumber = Seriennummer1.Text
                tc50.o_stoarage.Status = "a"
                tc50.erkannt = True

            Case "TC50"
                Dim tc50 As New Ish3030Configurator(gerät, 1)
                projekt.geraeteliste.Add(tc50, Seriennummer1.Text)
                tc50.standard()
                tc50.serialnumber = Seriennummer1.Text
                tc50.o_stoarage.Status = "a"
                tc50.erkannt = True

            Case "TC50P"
                Dim tc50p As New Ish3030Configurator(gerät, 5)
                projekt.geraeteliste.Add(tc50p, Seriennummer1.Text)
                tc50p.standard()
                tc50p.serialnumber = Seriennummer1.Text
                tc50p.o_stoarage.Status = "a"
                tc50p.erkannt = True

            Case "TC50 GFA"
                Dim tc50 As New Ish3030Configurator(gerät, 3)
                projekt.geraeteliste.Add(tc50, Seriennummer1.Text)
                tc50.standard()
                tc50.serialnumber = Seriennummer1.Text
                tc50.o_stoarage.Status = "a"
                tc50.erkannt = True

            Case "TC50 BW"
                Dim tc50 As New Ish3030Configurator(gerät, 6)
                projekt.geraeteliste.Add(tc50, Seriennummer1.Text)
                tc50.standard()
                tc50.serialnumber = Seriennummer1.Text
                tc50.o_stoarage.Status = "a"
                tc50.erkannt = True

            Case "ISW3340"
                Dim isw3340 As New Ish3030Configurator(gerät, 8)
                projekt.geraeteliste.Add(isw3340, Seriennummer1.Text)
                isw3340.standard()
                isw3340.serialnumber = Seriennummer1.Text
                isw3340.o_stoarage.Status = "a"
                isw3340.erkannt = True


            Case "TTN/TTF"
                Dim ttn_ttf As New ish(gerät, 1)
                projekt.geraeteliste.Add(ttn_ttf, Seriennummer1.Text)
                ttn_ttf.standard()
                ttn_ttf.serialnumber = Seriennummer1.Text
                ttn_ttf.o_stoarage.Status = "a"
                ttn_ttf.erkannt = True


            Case "VMH"
                ' VmxDevice gets VMH 0, VML 1 and VMF 2. VME, from the same rb_Innenstation list,
                ' has no VmxDevice branch and is built as a dummy device.
                Dim vmh_ As New VmxDevice(gerät, 0)
                projekt.geraeteliste.Add(vmh_, Seriennummer1.Text)
                vmh_.standard()
                vmh_.serialnumber = Seriennummer1.Text
                vmh_.o_stoarage.Status = "a"
                vmh_.erkannt = True

            Case "VML"
                Dim vml As New VmxDevice(gerät, 1)
                projekt.geraeteliste.Add(vml, Seriennummer1.Text)
                vml.standard()
                vml.serialnumber = Seriennummer1.Text
                vml.o_stoarage.Status = "a"
                vml.erkannt = True

            Case "VMF"
                Dim vmf As New VmxDevice(gerät, 2)
                projekt.geraeteliste.Add(vmf, Seriennummer1.Text)
                vmf.standard()
                vmf.serialnumber = Seriennummer1.Text
                vmf.o_stoarage.Status = "a"
                vmf.erkannt = True

            Case "sky", "sky R1.00"
                Dim nummer As Int16
                ' "sky" gives 2220 and "sky R1.00" gives 2221. The skyline case below uses 3011
                ' and 3012 the same way.
                If test_string = "sky" Then
                    nummer = 2220
                Else
                    nummer = 2221
                End If
                ' Trace: "sky R1.00" fails the = "sky" test and builds SkyDevice(gerät, 2221).
                Dim skytcs As New SkyDevice(gerät, nummer)
                projekt.geraeteliste.Add(skytcs, Seriennummer1.Text)
                skytcs.standard()
                skytcs.serialnumber = Seriennummer1.Text
                skytcs.o_stoarage.Status = "a"
                skytcs.erkannt = True

            Case "VTC60", "TC60", "VTC60/2D", "ISW5020", "ISW5030", "ISW5033", "ISW6031", "VTC70", "TC70", "VTCH70", "TCH70", "ISW6010", "IVW6511", "ISW7020", "IVW7520"
                Dim nummer As Int16
                ' Each list entry gets its own code between 0 and 15. Example: "ISW7020" gives 14,
                ' and "IVW7520" gives 15.
                Select Case test_string
                    Case "TC60"
                        nummer = 0
                    Case "VTC60"
                        nummer = 1
                    Case "VTC60/2D"
                        nummer = 2
                    Case "ISW5020"
                        nummer = 3
                    Case "ISW5030"
                        nummer = 4
                    Case "ISW5033"
                        nummer = 5
                    Case "ISW6031"
                        nummer = 6
                    Case "TC70"
                        nummer = 7
                    Case "VTC70"
                        nummer = 8
                    Case "TCH70"
                        nummer = 9
                    Case "VTCH70"
                        nummer = 10
                    Case "ISW6010"
                        nummer = 11
                    Case "IVW6511"
                        nummer = 12
                    Case "ISW7020"
                        nummer = 14
                    Case "IVW7520"
                        nummer = 15
                End Select
                ' Trace: "VTCH70" gives nummer 10 and builds IndoorStation5x10(gerät, 10). Note
                ' that VTC60, listed first in the Case, maps to 1, not 0.
                Dim isw5x10 As New IndoorStation5x10(gerät, nummer)
                projekt.geraeteliste.Add(isw5x10, Seriennummer1.Text)
                isw5x10.standard()
                isw5x10.serialnumber = Seriennummer1.Text
                isw5x10.o_stoarage.Status = "a"
                isw5x10.erkannt = True

            Case "skyline plus", "skyline/Aldup"
                Dim nummer As Int16
                ' The Else covers only "skyline/Aldup", because the outer Case admits just these
                ' two names.
                If test_string = "skyline plus" Then
                    nummer = 3011
                Else
                    nummer = 3012
                End If
                Dim skyline As New skyline(gerät, nummer)
                projekt.geraeteliste.Add(skyline, Seriennummer1.Text)
                skyline.standard()
                skyline.serialnumber = Seriennummer1.Text
                skyline.o_stoarage.Status = "a"
                skyline.erkannt = True

            Case "ecoos", "IVW2210-GFA (Ecoos)", "ecoos R1.00", "ecoos R1.00 GFA"
                Dim nummer As String
                ' Every outer Case value is listed here, so nummer is always set before the
                ' constructor below.
                Select Case test_string
                    ' "ecoos" and "IVW2210-GFA (Ecoos)" share the code "2210". They are told apart
                    ' afterwards only by the second constructor argument.
                    Case "ecoos", "IVW2210-GFA (Ecoos)"
                        nummer = "2210"
                    Case "ecoos R1.00"
                        nummer = "2211"
                    Case "ecoos R1.00 GFA"
                        nummer = "2212"
                End Select
                ' Declared As Object, so standard(), serialnumber, o_stoarage and erkannt are
                ' resolved late, at run time. A misspelt member in this branch fails only when the
                ' branch runs.
                Dim ecoos As Object
                ' Only the GFA entry passes "13" as the second argument; the other three pass "0".
                ' The third argument is the string code chosen above, for example "2211" for
                ' "ecoos R1.00".
                If test_string = "IVW2210-GFA (Ecoos)" Then
                    ' Trace: "IVW2210-GFA (Ecoos)" builds ecoos(gerät, "13", "2210"), while plain
                    ' "ecoos" builds ecoos(gerät, "0", "2210").
                    ecoos = New ecoos(gerät, "13", nummer)
                Else
                    ecoos = New ecoos(gerät, "0", nummer)
                End If

                projekt.geraeteliste.Add(ecoos, Seriennummer1.Text)
                ecoos.standard()
                ecoos.serialnumber = Seriennummer1.Text
                ecoos.o_stoarage.Status = "a"
                ecoos.erkannt = True

            Case "carus"
                ' Late-bound like the ecoos branch above.
                Dim cai2000 As Object
                ' Cai2000Device receives only gerät. "carus" is the one list entry routed here.
                cai2000 = New Cai2000Device(gerät)
                projekt.geraeteliste.Add(cai2000, Seriennummer1.Text)
                cai2000.standard()
                cai2000.serialnumber = Seriennummer1.Text
                cai2000.o_stoarage.Status = "a"
                cai2000.erkannt = True

            Case "TC2000"
                ' TC2000, TC20P and TC20F all use tc20x and differ only in the name set before
                ' Add. Because standard() runs after that assignment, it can still replace the
                ' name.
                Dim tc2000 As New tc20x(gerät)
                tc2000.s_name = "TC2000:"
                projekt.geraeteliste.Add(tc2000, Seriennummer1.Text)
                tc2000.standard()
                tc2000.serialnumber = Seriennummer1.Text
                tc2000.o_stoarage.Status = "a"
                tc2000.erkannt = True

            Case "TC20P"
                Dim tc2000flex As New tc20x(gerät)
                tc2000flex.s_name = "TC20P:"
                projekt.geraeteliste.Add(tc2000flex, Seriennummer1.Text)
                tc2000flex.standard()
                tc2000flex.serialnumber = Seriennummer1.Text
                tc2000flex.o_stoarage.Status = "a"
                tc2000flex.erkannt = True

            Case "TC20F"
                Dim tc20F As New tc20x(gerät)
                tc20F.s_name = "TC20F:"
                projekt.geraeteliste.Add(tc20F, Seriennummer1.Text)
                tc20F.standard()
                tc20F.serialnumber = Seriennummer1.Text
                tc20F.o_stoarage.Status = "a"
                tc20F.erkannt = True

            Case "TCR50"
                Dim mf50 As New Fil1101Device(gerät)
                projekt.geraeteliste.Add(mf50, Seriennummer1.Text)
                mf50.standard()
                mf50.serialnumber = Seriennummer1.Text
                mf50.o_stoarage.Status = "a"
                mf50.erkannt = True

            Case "AVS110"
                ' Fbi6119Device gets a variant code per entry: AVS110 1, FBI6122 2, AVS1100 3,
                ' AVS210 4, AVS2100 5, AVC1 6, FBI6126 7, FBI6127 8.
                Dim avs110 As Fbi6119Device
                avs110 = New Fbi6119Device(gerät, 1)
                projekt.geraeteliste.Add(avs110, Seriennummer1.Text)
                avs110.standard()
                avs110.serialnumber = Seriennummer1.Text
                avs110.o_stoarage.Status = "a"
                avs110.erkannt = True

            Case "AVS1100"
                Dim avs1100 As Fbi6119Device
                avs1100 = New Fbi6119Device(gerät, 3)
                projekt.geraeteliste.Add(avs1100, Seriennummer1.Text)
                avs1100.standard()
                avs1100.serialnumber = Seriennummer1.Text
                avs1100.o_stoarage.Status = "a"
                avs1100.erkannt = True

            Case "AVS210"
                Dim avs210 As Fbi6119Device
                avs210 = New Fbi6119Device(gerät, 4)
                projekt.geraeteliste.Add(avs210, Seriennummer1.Text)
                avs210.standard()
                avs210.serialnumber = Seriennummer1.Text
                avs210.o_stoarage.Status = "a"
                avs210.erkannt = True

            Case "AVS2100"
                Dim avs2100 As Fbi6119Device
                avs2100 = New Fbi6119Device(gerät, 5)
                projekt.geraeteliste.Add(avs2100, Seriennummer1.Text)
                avs2100.standard()
                avs2100.serialnumber = Seriennummer1.Text
                avs2100.o_stoarage.Status = "a"
                avs2100.erkannt = True

            Case "AVC1"
                Dim avc1 As Fbi6119Device
                avc1 = New Fbi6119Device(gerät, 6)
                projekt.geraeteliste.Add(avc1, Seriennummer1.Text)
                avc1.standard()
                avc1.serialnumber = Seriennummer1.Text
                avc1.o_stoarage.Status = "a"
                avc1.erkannt = True

            Case "FBI6126"
                Dim fbi6126 As Fbi6119Device
                fbi6126 = New Fbi6119Device(gerät, 7)
                projekt.geraeteliste.Add(fbi6126, Seriennummer1.Text)
                fbi6126.standard()
                fbi6126.serialnumber = Seriennummer1.Text
                fbi6126.o_stoarage.Status = "a"
                fbi6126.erkannt = True

            Case "FBI6127"
                Dim fbi6127 As Fbi6119Device
                fbi6127 = New Fbi6119Device(gerät, 8)
                projekt.geraeteliste.Add(fbi6127, Seriennummer1.Text)
                fbi6127.standard()
                fbi6127.serialnumber = Seriennummer1.Text
                fbi6127.o_stoarage.Status = "a"
                fbi6127.erkannt = True

            Case "FBI6122"
                Dim fbi6122 As Fbi6119Device
                fbi6122 = New Fbi6119Device(gerät, 2)
                projekt.geraeteliste.Add(fbi6122, Seriennummer1.Text)
                fbi6122.standard()
                fbi6122.serialnumber = Seriennummer1.Text
                fbi6122.o_stoarage.Status = "a"
                fbi6122.erkannt = True

            Case "FBI6131"
                ' FBI6131 uses its own Fbi6131Device instead of a Fbi6119Device variant.
                Dim fbi6131 As Fbi6131Device
                fbi6131 = New Fbi6131Device(gerät)
                projekt.geraeteliste.Add(fbi6131, Seriennummer1.Text)
                fbi6131.standard()
                fbi6131.serialnumber = Seriennummer1.Text
                fbi6131.o_stoarage.Status = "a"
                fbi6131.erkannt = True

            Case "TKLW", "TKLWA15AL", "TKLWA15SW", "TKLWA15W", "TKLWA15WW", "TKLWAL2915", "TKLWAL2915AN", "TKLWCD15GR", "TKLWCD15LG", "TKLWCD15SW", "TKLWCD15W", "TKLWCD15WW", "TKLWES2915", "TKLWLS15LG", "TKLWLS15SW", "TKLWLS15W", "TKLWLS15WW"
                ' Every TKLW entry shares TklwDevice with no variant argument. The model text
                ' reaches the device only through s_name, which is set after standard(). Example:
                ' "TKLWCD15GR" is stored with s_name "TKLWCD15GR:".
                Dim tklw As New TklwDevice(gerät)
                projekt.geraeteliste.Add(tklw, Seriennummer1.Text)
                tklw.standard()
                tklw.serialnumber = Seriennummer1.Text
                tklw.s_name = test_string & ":"
                tklw.o_stoarage.Status = "a"
                tklw.erkannt = True

            Case "TC20L"
                ' TC20L and TC20LS share tc20l and are told apart only by the name set before Add.
                Dim tc20l_ As New tc20l(gerät)
                tc20l_.s_name = "TC20L:"
                projekt.geraeteliste.Add(tc20l_, Seriennummer1.Text)
                tc20l_.standard()
                tc20l_.serialnumber = Seriennummer1.Text
                tc20l_.o_stoarage.Status = "a"
                tc20l_.erkannt = True

            Case "TC20LS"
                Dim tc20Ls As New tc20l(gerät)
                tc20Ls.s_name = "TC20LS:"
                projekt.geraeteliste.Add(tc20Ls, Seriennummer1.Text)
                tc20Ls.standard()
                tc20Ls.serialnumber = Seriennummer1.Text
                tc20Ls.o_stoarage.Status = "a"
                tc20Ls.erkannt = True

            Case "TC40", "VTC40", "VTC42V2", "TC40V2"
                ' The Boolean is True only for the V-prefixed models, and the integer is 2 only
                ' for the V2 models. Example: "VTC42V2" gives (True, 2), while "TC40" falls
                ' through to the Else and gives (False, 1).
                Dim tc40 As Tc40Device
                If test_string = "VTC40" Then
                    tc40 = New Tc40Device(gerät, True, 1)
                ElseIf test_string = "VTC42V2" Then
                    tc40 = New Tc40Device(gerät, True, 2)
                ElseIf test_string = "TC40V2" Then
                    tc40 = New Tc40Device(gerät, False, 2)
                Else
                    tc40 = New Tc40Device(gerät, False, 1)
                End If
                projekt.geraeteliste.Add(tc40, Seriennummer1.Text)
                tc40.standard()
                tc40.serialnumber = Seriennummer1.Text
                tc40.o_stoarage.Status = "a"
                tc40.erkannt = True

            Case "ISW42x0"
                ' Besides the literal "ISW42x0" entry, the eight TKISA5 names arrive here through
                ' the TKIS mapping. s_name uses ListBox2.SelectedItem, so a TKISA514AW device is
                ' named "TKISA514AW:" rather than "ISW42x0:".
                Dim isw_ As New E60Device(gerät)
                isw_.s_name = ListBox2.SelectedItem & ":"
                projekt.geraeteliste.Add(isw_, Seriennummer1.Text)
                isw_.standard()
                isw_.serialnumber = Seriennummer1.Text
                isw_.o_stoarage.Status = "a"
                isw_.erkannt = True

            Case "TRE2", "TKTR24U", "FFL1000", "FAA1200", "TOER2-EB", "TKTR24REG"
                ' Tre2Device, like BreDevice, VswDevice and IrisDevice, gets test_string as its
                ' model name. For these keys the mapping above leaves it equal to the list text.
                Dim tre2 As New Tre2Device(gerät, test_string)
                ' Trace: "TOER2-EB" from rb_senakt builds Tre2Device(gerät, "TOER2-EB").
                projekt.geraeteliste.Add(tre2, Seriennummer1.Text)
                tre2.standard()
                tre2.serialnumber = Seriennummer1.Text
                tre2.o_stoarage.Status = "a"
                tre2.erkannt = True

            Case "FAA1250"
                Dim faa1250 As New Faa1250Device(gerät)
                projekt.geraeteliste.Add(faa1250, Seriennummer1.Text)
                faa1250.standard()
                faa1250.serialnumber = Seriennummer1.Text
                faa1250.o_stoarage.Status = "a"
                faa1250.erkannt = True

            Case "BRE2-SG", "BRE2-EB", "TKBRE1REG", "TKBRE1U"
                ' BRE2-SG and BRE2-EB come from the obdavio block of rb_senakt, and TKBRE1REG and
                ' TKBRE1U come from its belsavex block. All four pass their own name to BreDevice.
                Dim bre_ As New BreDevice(gerät, test_string)
                projekt.geraeteliste.Add(bre_, Seriennummer1.Text)
                bre_.standard()
                bre_.serialnumber = Seriennummer1.Text
                bre_.o_stoarage.Status = "a"
                bre_.erkannt = True

            Case "TVTCUM4", "FVU1210", "TKVU4REG"
                ' TVTCUM4 and FVU1210 come from the obdavio block of rb_senakt, and TKVU4REG from
                ' its belsavex block. Each passes its own name to VswDevice.
                Dim msw As New VswDevice(gerät, test_string)
                projekt.geraeteliste.Add(msw, Seriennummer1.Text)
                msw.standard()
                msw.serialnumber = Seriennummer1.Text
                msw.o_stoarage.Status = "a"
                msw.erkannt = True

            Case "VSW05"
                Dim vsw05 As New Vsw05Device(gerät)
                projekt.geraeteliste.Add(vsw05, Seriennummer1.Text)
                vsw05.standard()
                vsw05.serialnumber = Seriennummer1.Text
                vsw05.o_stoarage.Status = "a"
                vsw05.erkannt = True

            Case "TVDUM4 Master"
                ' Only the Master entry gets Fvu1401Device. "TVDUM4 Slave" is one of the dummy
                ' case values.
                Dim nbu As New Fvu1401Device(gerät)
                projekt.geraeteliste.Add(nbu, Seriennummer1.Text)
                nbu.standard()
                nbu.serialnumber = Seriennummer1.Text
                nbu.o_stoarage.Status = "a"
                nbu.erkannt = True

            Case "BVS30"
                Dim bvs30_ As New Bvs30Device(gerät, 4095)
                projekt.geraeteliste.Add(bvs30_, Seriennummer1.Text)
                bvs30_.standard()
                bvs30_.s_name = "BVS30:"
                bvs30_.serialnumber = Seriennummer1.Text
                bvs30_.o_stoarage.Status = "a"
                bvs30_.erkannt = True
                ' Among the Bvs30Device branches, only BVS30 gets an explicit fw_version.
                bvs30_.fw_version = 306

            Case "BVS25"
                ' BVS25 uses Nbv2600Device and, unlike the Bvs30Device branches, sets no name
                ' here.
                Dim bvs25 As New Nbv2600Device(gerät, 4095)
                projekt.geraeteliste.Add(bvs25, Seriennummer1.Text)
                bvs25.standard()
                bvs25.serialnumber = Seriennummer1.Text
                bvs25.o_stoarage.Status = "a"
                bvs25.erkannt = True

            Case "NBV3210"
                ' NBV3210 shares Bvs30Device with BVS30 and VBVS30 and differs from BVS30 only in
                ' the name and the missing fw_version.
                Dim nbv3210 As New Bvs30Device(gerät, 4095)
                projekt.geraeteliste.Add(nbv3210, Seriennummer1.Text)
                nbv3210.standard()
                nbv3210.s_name = "NBV3210:"
                nbv3210.serialnumber = Seriennummer1.Text
                nbv3210.o_stoarage.Status = "a"
                nbv3210.erkannt = True

            Case "VBVS30"
                Dim vbvs30 As New Bvs30Device(gerät, 4095)
                projekt.geraeteliste.Add(vbvs30, Seriennummer1.Text)
                ' VBVS30 sets its name before standard(), whereas BVS30 and NBV3210 set it after.
                vbvs30.s_name = "VBVS30:"
                vbvs30.standard()
                vbvs30.serialnumber = Seriennummer1.Text
                vbvs30.o_stoarage.Status = "a"
                vbvs30.erkannt = True

            Case "FIS1100"
                ' The name is bracketed because Is is a VB keyword; the brackets let it serve as a
                ' variable name.
                Dim [is] As New Fis1100Device(gerät)
                projekt.geraeteliste.Add([is], Seriennummer1.Text)
                [is].standard()
                [is].serialnumber = Seriennummer1.Text
                [is].o_stoarage.Status = "a"
                [is].erkannt = True

            Case "iPAKL", "tPAKL", "iLeser", "tLeser", "iPES", "tPES", "iPDS", "tPDS"
                ' Eight rb_zutritt entries (iPAKL, tPAKL, iLeser, tLeser, iPES, tPES, iPDS, tPDS)
                ' share one ipakl class with no variant argument.
                Dim ipakl As New ipakl(gerät)
                projekt.geraeteliste.Add(ipakl, Seriennummer1.Text)
                ipakl.standard()
                ipakl.serialnumber = Seriennummer1.Text
                ipakl.o_stoarage.Status = "a"
                ipakl.erkannt = True

            Case "tLeser-M"
                ' tLeser_M takes a variant: tPAKL-M passes 1, tLeser-M passes 2, and "tLeser-M
                ' (DC90.0300)" passes 3.
                Dim tleser_m As New tLeser_M(gerät, 2)
                projekt.geraeteliste.Add(tleser_m, Seriennummer1.Text)
                tleser_m.standard()
                tleser_m.serialnumber = Seriennummer1.Text
                tleser_m.o_stoarage.Status = "a"
                tleser_m.erkannt = True

            Case "tLeser-M (DC90.0300)"
                Dim tleser_m2 As New tLeser_M(gerät, 3)
                projekt.geraeteliste.Add(tleser_m2, Seriennummer1.Text)
                tleser_m2.standard()
                tleser_m2.serialnumber = Seriennummer1.Text
                tleser_m2.o_stoarage.Status = "a"
                tleser_m2.erkannt = True

            Case "tPAKL-M"
                Dim tpakl_m As New tLeser_M(gerät, 1)
                projekt.geraeteliste.Add(tpakl_m, Seriennummer1.Text)
                tpakl_m.standard()
                tpakl_m.serialnumber = Seriennummer1.Text
                tpakl_m.o_stoarage.Status = "a"
                tpakl_m.erkannt = True

            Case "cPAKL", "CL12ef/CL12az"
                ' cPAKL and "CL12ef/CL12az" share cpakl. The slash is part of one list text, not a
                ' separator.
                Dim cpakl_ As New cpakl(gerät)
                projekt.geraeteliste.Add(cpakl_, Seriennummer1.Text)
                cpakl_.standard()
                cpakl_.serialnumber = Seriennummer1.Text
                cpakl_.o_stoarage.Status = "a"
                cpakl_.erkannt = True

            Case "A-Codelock"
                Dim acl As New CsPesDevice(gerät)
                projekt.geraeteliste.Add(acl, Seriennummer1.Text)
                acl.standard()
                acl.serialnumber = Seriennummer1.Text
                acl.o_stoarage.Status = "a"
                acl.erkannt = True

            ' set_string(938, ...) and set_string(974, ...) are evaluated at run time, so this
            ' case matches the same localized text that the category handlers add. The ids here
            ' and in those handlers must stay identical. Models without their own class become a
            ' dummy device named after the list entry.
            Case "AD1", "AD2", "DIT V2.0", "FBS1100", "VME", "BVS20", "PSG/VBVS05", set_string(938, "Gerät ohne Bus"), "TKSVSTG60REG", "TKSVSTG600REG", "TKSV2500REG", "TKTR24EB", "BSG2", set_string(974, "Versorgungsgerät"), "TTS30", "BVS100", "TKI01", "FBI30", "FBC3000", "FBC3010", "PFSXX", "PFCXX", "PUD700", "FBI4410", "FBI6100", "FBI6101", "FBI6110", "TVDUM4 Slave", "IVW9030", "IVW9010", "IVW9110", "VTP10", "IVE70"
                ' The tree node index comes from the category radio button: Innenstation 0,
                ' Außenstation 1, Funktionserweiterungen 2, Netzgeräte 3, Zutrittskontrolle 4.
                ' rb_ip sets no value here.
                If rb_aussenstation.Checked = True Then gerät.i_treenode = 1
                ' These are separate If statements with no ElseIf. If more than one button were
                ' checked, the last matching line would decide i_treenode.
                If rb_Innenstation.Checked = True Then gerät.i_treenode = 0
                If rb_senakt.Checked = True Then gerät.i_treenode = 2
                If rb_bus.Checked = True Then gerät.i_treenode = 3
                If rb_zutritt.Checked = True Then gerät.i_treenode = 4

                ' Unlike every other branch, no standard() call follows and erkannt is not set for
                ' this device.
                Dim dev As New dummy(gerät, ListBox2.SelectedItem & ":")
                ' As in every branch, the key is the serial. The name passed to dummy is the list
                ' text plus ":", for example "BVS20:".
                projekt.geraeteliste.Add(dev, Seriennummer1.Text)

            Case "FVM1000"
                Dim fvm1000 As New Fvm1000Device(gerät)
                projekt.geraeteliste.Add(fvm1000, Seriennummer1.Text)
                fvm1000.standard()
                fvm1000.serialnumber = Seriennummer1.Text
                fvm1000.o_stoarage.Status = "a"
                fvm1000.erkannt = True

            Case "TKI12 Typ 4", "TKI12 Typ 16", "TKI12 Typ 32", "TKI12 Typ 64", "TKID12"
                Dim nummer As Int32
                ' Typ 4, 16, 32 and 64 map to 0 to 3, and TKID12 maps to 4. The TKTI02REG case
                ' below uses the same index for the same Typ.
                Select Case test_string
                    Case "TKI12 Typ 4"
                        nummer = 0
                    Case "TKI12 Typ 16"
                        nummer = 1
                    Case "TKI12 Typ 32"
                        nummer = 2
                    Case "TKI12 Typ 64"
                        nummer = 3
                    Case "TKID12"
                        nummer = 4
                End Select

                ' Trace: "TKI12 Typ 32" builds Fbo1100Device(gerät, 2, 0). The third argument is 0
                ' in both Fbo1100Device branches, and the list text is not passed on.
                Dim tki As New Fbo1100Device(gerät, nummer, 0)
                projekt.geraeteliste.Add(tki, Seriennummer1.Text)
                tki.standard()
                tki.serialnumber = Seriennummer1.Text
                tki.o_stoarage.Status = "a"
                tki.erkannt = True

            Case "TKTI02REG Typ 4", "TKTI02REG Typ 16", "TKTI02REG Typ 32", "TKTI02REG Typ 64"
                Dim nummer As Int32
                Select Case test_string
                    Case "TKTI02REG Typ 4"
                        nummer = 0
                    Case "TKTI02REG Typ 16"
                        nummer = 1
                    Case "TKTI02REG Typ 32"
                        nummer = 2
                    Case "TKTI02REG Typ 64"
                        nummer = 3
                End Select

                ' Trace: "TKTI02REG Typ 64" builds Fbo1100Device(gerät, 3, 0), the same call as
                ' "TKI12 Typ 64".
                Dim tki As New Fbo1100Device(gerät, nummer, 0)
                projekt.geraeteliste.Add(tki, Seriennummer1.Text)
                tki.standard()
                tki.serialnumber = Seriennummer1.Text
                tki.o_stoarage.Status = "a"
                tki.erkannt = True

            Case "FBS1105"
                Dim fbs1105 As New Fbs1105Device(gerät)
                projekt.geraeteliste.Add(fbs1105, Seriennummer1.Text)
                fbs1105.standard()
                fbs1105.serialnumber = Seriennummer1.Text
                fbs1105.o_stoarage.Status = "a"
                fbs1105.erkannt = True

            Case "FBI4500"
                Dim fbi4500 As New Fbi4500Device(gerät)
                projekt.geraeteliste.Add(fbi4500, Seriennummer1.Text)
                fbi4500.standard()
                fbi4500.serialnumber = Seriennummer1.Text
                fbi4500.o_stoarage.Status = "a"
                fbi4500.erkannt = True


            Case "FBA4100"
                Dim fba4100 As New Fba4100Device(gerät)
                projekt.geraeteliste.Add(fba4100, Seriennummer1.Text)
                fba4100.standard()
                fba4100.serialnumber = Seriennummer1.Text
                fba4100.o_stoarage.Status = "a"
                fba4100.erkannt = True

            Case "FVU1200"
                Dim fvu1200 As New fvu1200(gerät)
                projekt.geraeteliste.Add(fvu1200, Seriennummer1.Text)
                fvu1200.standard()
                fvu1200.serialnumber = Seriennummer1.Text
                fvu1200.o_stoarage.Status = "a"
                fvu1200.erkannt = True

            Case "SK60"
                Dim fbc2000 As New Fbc2000Device(gerät)
                projekt.geraeteliste.Add(fbc2000, Seriennummer1.Text)
                fbc2000.standard()
                fbc2000.serialnumber = Seriennummer1.Text
                fbc2000.o_stoarage.Status = "a"
                fbc2000.erkannt = True

            Case "AMI10410"
                Dim ami10410 As New Ami10410Device(gerät)
                projekt.geraeteliste.Add(ami10410, Seriennummer1.Text)
                ami10410.standard()
                ami10410.serialnumber = Seriennummer1.Text
                ami10410.o_stoarage.Status = "a"
                ami10410.erkannt = True

            Case "AMI11603"
                Dim ami11603 As New Ami11603Device(gerät)
                projekt.geraeteliste.Add(ami11603, Seriennummer1.Text)
                ami11603.standard()
                ami11603.serialnumber = Seriennummer1.Text
                ami11603.o_stoarage.Status = "a"
                ami11603.erkannt = True

            Case "ADX5"
                Dim adx5 As New Adx5Device(gerät)
                projekt.geraeteliste.Add(adx5, Seriennummer1.Text)
                adx5.standard()
                adx5.serialnumber = Seriennummer1.Text
                adx5.o_stoarage.Status = "a"
                adx5.erkannt = True

            Case "AVA6xxxxx"
                ' AVA6xxxxx passes 0 to W2Device and, like most branches here, sets Status and
                ' erkannt only after standard().
                Dim ava6xxxx As New W2Device(gerät, 0)
                projekt.geraeteliste.Add(ava6xxxx, Seriennummer1.Text)
                ava6xxxx.standard()
                ava6xxxx.serialnumber = Seriennummer1.Text
                ava6xxxx.o_stoarage.Status = "a"
                ava6xxxx.erkannt = True

            ' Nothing is added for this entry, but execution still reaches the tree refresh and
            ' the Close below.
            Case "dummyIP"

            Case "HBA30", "BLM30"
                Dim hba30 As Hba30Device

                ' BLM30 gives variant 1, and HBA30 gives variant 0.
                If test_string = "BLM30" Then
                    hba30 = New Hba30Device(gerät, 1)
                Else
                    hba30 = New Hba30Device(gerät, 0)
                End If

                projekt.geraeteliste.Add(hba30, Seriennummer1.Text)
                hba30.standard()
                hba30.serialnumber = Seriennummer1.Text
                hba30.o_stoarage.Status = "a"
                hba30.erkannt = True

            ' Close does not leave the method, so the tree refresh and the second Close below
            ' still run for an entry no case matches.
            Case Else
                Me.Close()
        End Select

        ' Refreshes the main tree so the new device shows under its project.
        form_main.UpdateTree(False)

        ' UpdateTree runs before this Close, so the tree already shows the new device when
        ' dialog_add_device_FormClosed turns the main menu entries back on.
        Me.Close()


    End Sub

    ''' <summary>
    ''' Sets the same result that the designer already assigns to Cancel_Button, then closes.
    ''' </summary>
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Localizes every caption and refills the project list each time the dialog loads.
    ''' </summary>
    Private Sub dialog_add_device_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Each caption is taken from set_string by id. Label2 uses id 13, the same id as the
        ' missing-model message in OK_Button_Click.
        Cancel_Button.Text = set_string(8, "Abbrechen")   'Abbrechen
        Me.Text = set_string(6, "Gerät hinzufügen")    'Gerät hinzufügen
        Label1.Text = set_string(9, "Projekt wählen:")
        Label2.Text = set_string(13, "Gerät wählen:")
        Label3.Text = set_string(14, "Seriennummer:")
        OK_Button.Text = set_string(7, "OK")
        ' The category captions use ids 11, 643, 10, 12 and 728. The dummy case maps these buttons
        ' to tree nodes 1, 3, 0, 2 and 4 in that order.
        rb_aussenstation.Text = set_string(11, "Außenstation")
        rb_bus.Text = set_string(643, "Netzgeräte")
        rb_Innenstation.Text = set_string(10, "Innenstation")
        rb_senakt.Text = set_string(12, "Funktionserweiterungen")
        rb_zutritt.Text = set_string(728, "Zutrittskontrolle")

        Dim projekt As obdavio_project


        ' lb_projekt is sorted, so projects appear alphabetically whatever the order of
        ' o_projektliste.
        lb_projekt.Items.Clear()

        ' Only the name string is stored in the list. OK_Button_Click turns it back into a project
        ' through o_projektliste.Item.
        For Each projekt In form_main.o_projektliste
            lb_projekt.Items.Add(projekt.s_name)
        Next

        ' OK starts disabled, and only OK_aktivieren turns it on, once the serial, the model and
        ' the project are all set.
        OK_Button.Enabled = False
        ' The main form's add-device menu entries stay disabled while this dialog is open.
        ' dialog_add_device_FormClosed turns them back on, so the two places must change together.
        form_main.HinzufügenToolStripMenuItem.Enabled = False
        form_main.MenuGeraetHinzufuegen.Enabled = False
        ' With rb_ip hidden, the IP model list cannot be reached from the dialog.
        rb_ip.Visible = False

    End Sub

    ''' <summary>
    ''' The handler does not test Checked, so it also rebuilds the list when this button is being
    ''' unchecked. ListBox2 is sorted, so the order of the Add calls does not set the display order.
    ''' </summary>
    Private Sub rb_aussenstation_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb_aussenstation.CheckedChanged

        ' Clearing also drops the selection, so ListBox2.SelectedItems.Count is 0 until the user
        ' picks again.
        ListBox2.Items.Clear()

        ' My.Settings.obdavio and My.Settings.belsavex decide which model sets are offered. With
        ' both on, both blocks are added to the same list.
        If My.Settings.obdavio Then
            ListBox2.Items.Add("ASI11010")
            ListBox2.Items.Add("AMI11100")
            ListBox2.Items.Add("PDS")
            ListBox2.Items.Add("PUK-DSP")
            ListBox2.Items.Add("DIT V2.0")
            ListBox2.Items.Add("1 Taster Tastenmodul")
            ListBox2.Items.Add("2 Taster Tastenmodul")
            ListBox2.Items.Add("3 Taster Tastenmodul")
            ListBox2.Items.Add("4 Taster Tastenmodul")
            ListBox2.Items.Add("1 Taster Tastenmodul")
            ListBox2.Items.Add("2 Taster Tastenmodul")
            ListBox2.Items.Add("3 Taster Tastenmodul")
            ListBox2.Items.Add("4 Taster Tastenmodul")
            ListBox2.Items.Add("ADIT 100")
            ListBox2.Items.Add("ADIT 200")
            ListBox2.Items.Add("AFP10000")
            ListBox2.Items.Add("DCS263111")
            ListBox2.Items.Add("CAE1001")
            ListBox2.Items.Add("CAE1002")
            ListBox2.Items.Add("CAE1003")
            ListBox2.Items.Add("Iris 01")
            ListBox2.Items.Add("Iris 02")
            ListBox2.Items.Add("Iris 03")
            ListBox2.Items.Add("ASX13001")
            ListBox2.Items.Add("ASX13002")
            ListBox2.Items.Add("ASX13003")
            ListBox2.Items.Add("ASX13004")
            ListBox2.Items.Add("ASX13005")
            ListBox2.Items.Add("ASX13006")
            ListBox2.Items.Add("VPAK0x/2D")
            ListBox2.Items.Add("ADX5")
            ListBox2.Items.Add("TCU2")
            ListBox2.Items.Add("AMI11110")
            ListBox2.Items.Add("AMI11603")
            ListBox2.Items.Add("TCU3")
            ListBox2.Items.Add("PAK")
            ListBox2.Items.Add("PES")
            ListBox2.Items.Add("PDT, PET/04")
            ListBox2.Items.Add("PUK")
            ListBox2.Items.Add("VPDC")
            ListBox2.Items.Add("VPEC")
            ListBox2.Items.Add("VPUC,VPUK")
            ListBox2.Items.Add("AD1")
            ListBox2.Items.Add("AD2")
            ListBox2.Items.Add("ADIT 1000")
            ListBox2.Items.Add("AVC11, VPAK")
            ListBox2.Items.Add("TCU4")
        End If

        ' The four BELSAVEX family names are offered directly, and also through the TKAS model
        ' numbers that OK_Button_Click collapses onto them.
        If My.Settings.belsavex Then
            ListBox2.Items.Add("BELSAVEX AS 1-4")
            ListBox2.Items.Add("BELSAVEX ASV 1-4")
            ListBox2.Items.Add("BELSAVEX AS 2-8")
            ListBox2.Items.Add("BELSAVEX ASV 2-8")
            ListBox2.Items.Add("TKASAL114AWW")
            ListBox2.Items.Add("TKASAL114A")
            ListBox2.Items.Add("TKASES114A")
            ListBox2.Items.Add("TKASAL114WW")
            ListBox2.Items.Add("TKASAL114")
            ListBox2.Items.Add("TKASES114")
            ListBox2.Items.Add("TKASAL128AWW")
            ListBox2.Items.Add("TKASAL128A")
            ListBox2.Items.Add("TKASES128A")
            ListBox2.Items.Add("TKASAL128WW")
            ListBox2.Items.Add("TKASAL128")
            ListBox2.Items.Add("TKASES128")
            ListBox2.Items.Add("TKASVAL114AWW")
            ListBox2.Items.Add("TKASVAL114A")
            ListBox2.Items.Add("TKASVES114A")
            ListBox2.Items.Add("TKASVAL114WW")
            ListBox2.Items.Add("TKASVAL114")
            ListBox2.Items.Add("TKASVES114")
            ListBox2.Items.Add("TKASVAL128AWW")
            ListBox2.Items.Add("TKASVAL128A")
            ListBox2.Items.Add("TKASVES128A")
            ListBox2.Items.Add("TKASVAL128WW")
            ListBox2.Items.Add("TKASVAL128")
            ListBox2.Items.Add("TKASVES128")
            ListBox2.Items.Add("TKEBMA216")

            ' The seven TKAS names after this entry are exactly the ones the TKAS exclusion in
            ' OK_Button_Click keeps under their own names. Together with this entry, they are the
            ' values of the TkasiDevice case.
            ListBox2.Items.Add("BELSAVEX Etagenstation Audio")
            ListBox2.Items.Add("TKASLS914W")
            ListBox2.Items.Add("TKASLS914WW")
            ListBox2.Items.Add("TKASLS914LG")
            ListBox2.Items.Add("TKASLS914SW")
            ListBox2.Items.Add("TKASAL2914")
            ListBox2.Items.Add("TKASES2914")
            ListBox2.Items.Add("TKASAL2914AN")

        End If

        ' Added after both conditional blocks, so this entry is present even when neither product
        ' setting is on.
        ListBox2.Items.Add(set_string(938, "Gerät ohne Bus"))

        ' With the model selection just cleared, the check in OK_aktivieren fails, so this call
        ' cannot enable OK at this point.
        OK_aktivieren()

    End Sub

    ''' <summary>
    ''' Fills the indoor-station models. Only the obdavio block adds "Gerät ohne Bus", so with
    ''' belsavex alone the list has no such entry.
    ''' </summary>
    Private Sub rb_Innenstation_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb_Innenstation.CheckedChanged
        ListBox2.Items.Clear()
        If My.Settings.obdavio Then
            ListBox2.Items.Add("TCH30")
            ListBox2.Items.Add("TCHEE30")
            ListBox2.Items.Add("VTCH30")
            ListBox2.Items.Add("VTCHE30")
            ListBox2.Items.Add("IMM1500")
            ListBox2.Items.Add("TCE31")
            ListBox2.Items.Add("TCEE31")
            ListBox2.Items.Add("VTC31")
            ListBox2.Items.Add("VTCE31")
            ListBox2.Items.Add("IMM2500")
            ListBox2.Items.Add("TTS25")
            ListBox2.Items.Add("TCH50")
            ListBox2.Items.Add("ISH3022")
            ListBox2.Items.Add("TC50")
            ListBox2.Items.Add("TCH50 GFA")
            ListBox2.Items.Add("TC50 GFA")
            ListBox2.Items.Add("ecoos")
            ListBox2.Items.Add("ecoos R1.00 GFA")
            ListBox2.Items.Add("IVW2210-GFA (Ecoos)")
            ListBox2.Items.Add("sky")
            ListBox2.Items.Add("skyline plus")
            ListBox2.Items.Add("TC2000")
            ListBox2.Items.Add("TC20P")
            ListBox2.Items.Add("TC20F")
            ListBox2.Items.Add("TC20L")
            ListBox2.Items.Add("TC20LS")
            ListBox2.Items.Add("TC40")
            ListBox2.Items.Add("VTC40")
            ListBox2.Items.Add("TC40V2")
            ListBox2.Items.Add("VTC42V2")
            ListBox2.Items.Add("VME")
            ListBox2.Items.Add("VMH")
            ListBox2.Items.Add("VML")
            ListBox2.Items.Add("VMF")
            ListBox2.Items.Add("ISW42x0")
            ListBox2.Items.Add("TTN/TTF")
            ListBox2.Items.Add("TTS30")
            ListBox2.Items.Add("carus")
            ListBox2.Items.Add("CAI1000")
            ListBox2.Items.Add("CAI1100")
            ListBox2.Items.Add("CAI1200")
            ListBox2.Items.Add("CAI2100")
            ListBox2.Items.Add("CAI2200")
            ListBox2.Items.Add("IVW9010")
            ListBox2.Items.Add("IVW9110")
            ListBox2.Items.Add("VTP10")
            ListBox2.Items.Add("TC60")
            ListBox2.Items.Add("ISW5020")
            ListBox2.Items.Add("ISW5030")
            ListBox2.Items.Add("ISW5033")
            ListBox2.Items.Add(set_string(938, "Gerät ohne Bus"))
            ListBox2.Items.Add("VTCH50/2D")
            ListBox2.Items.Add("VTC60/2D")
            ListBox2.Items.Add("ISW6031")
            ListBox2.Items.Add("TC70")
            ListBox2.Items.Add("VTC70")
            ListBox2.Items.Add("TCH70")
            ListBox2.Items.Add("VTCH70")
            ListBox2.Items.Add("ISW6010")
            ListBox2.Items.Add("IVW6511")
            ListBox2.Items.Add("IVW7520")
            ListBox2.Items.Add("ISW7020")
            ListBox2.Items.Add("IVW9030")
            ListBox2.Items.Add("TCHE30")
            ListBox2.Items.Add("TC31")
            ListBox2.Items.Add("TC50P")
            ListBox2.Items.Add("TCH50P")
            ListBox2.Items.Add("VTCH50")
            ListBox2.Items.Add("ecoos R1.00")
            ListBox2.Items.Add("sky R1.00")
            ListBox2.Items.Add("skyline/Aldup")
            ListBox2.Items.Add("TC50 BW")
            ListBox2.Items.Add("ISW3340")
            ListBox2.Items.Add("VTC60")
        End If

        If My.Settings.belsavex Then
            ' The TKISA5 names below become ISW42x0 and E60Device. The other TKIS names become
            ' BelsavexIsDevice with variant 1, and the TKISV block further down gets variant 2.
            ListBox2.Items.Add("TKISA514AW")
            ListBox2.Items.Add("TKISA514AWW")
            ListBox2.Items.Add("TKISA514AAL")
            ListBox2.Items.Add("TKISA514ASW")
            ListBox2.Items.Add("TKISA514ADW")
            ListBox2.Items.Add("TKISA514ADWW")
            ListBox2.Items.Add("TKISA514ADAL")
            ListBox2.Items.Add("TKISA514ADSW")
            ListBox2.Items.Add("TKISASM514W")
            ListBox2.Items.Add("TKISASM514WW")
            ListBox2.Items.Add("TKISACM514W")
            ListBox2.Items.Add("TKISACM514WW")
            ListBox2.Items.Add("TKISACM514AL")
            ListBox2.Items.Add("TKISACM514SW")
            ListBox2.Items.Add("TKISCDM514W")
            ListBox2.Items.Add("TKISCDM514WW")
            ListBox2.Items.Add("TKISCDM514BL")
            ListBox2.Items.Add("TKISCDM514BR")
            ListBox2.Items.Add("TKISCDM514GR")
            ListBox2.Items.Add("TKISCDM514LG")
            ListBox2.Items.Add("TKISCDM514RT")
            ListBox2.Items.Add("TKISCDM514SW")
            ListBox2.Items.Add("TKISCDM514GB")
            ListBox2.Items.Add("TKISCDM514PT")

            ListBox2.Items.Add("TKISLS914W")
            ListBox2.Items.Add("TKISLS914WW")
            ListBox2.Items.Add("TKISLS914LG")
            ListBox2.Items.Add("TKISLS914SW")
            ListBox2.Items.Add("TKISAL2914")
            ListBox2.Items.Add("TKISES2914")
            ListBox2.Items.Add("TKISAL2914AN")

            ListBox2.Items.Add("TKISVASM514W")
            ListBox2.Items.Add("TKISVASM514WW")
            ListBox2.Items.Add("TKISVACM514W")
            ListBox2.Items.Add("TKISVACM514WW")
            ListBox2.Items.Add("TKISVACM514AL")
            ListBox2.Items.Add("TKISVACM514SW")
            ListBox2.Items.Add("TKISVCDM514W")
            ListBox2.Items.Add("TKISVCDM514WW")
            ListBox2.Items.Add("TKISVCDM514BL")
            ListBox2.Items.Add("TKISVCDM514BR")
            ListBox2.Items.Add("TKISVCDM514GR")
            ListBox2.Items.Add("TKISVCDM514LG")
            ListBox2.Items.Add("TKISVCDM514RT")
            ListBox2.Items.Add("TKISVCDM514SW")
            ListBox2.Items.Add("TKISVCDM514GB")
            ListBox2.Items.Add("TKISVCDM514PT")
            ListBox2.Items.Add("TKISVLS914W")
            ListBox2.Items.Add("TKISVLS914WW")
            ListBox2.Items.Add("TKISVLS914LG")
            ListBox2.Items.Add("TKISVLS914SW")
            ListBox2.Items.Add("TKISVAL2914")
            ListBox2.Items.Add("TKISVES2914")
            ListBox2.Items.Add("TKISVAL2914AN")

        End If

        ' As in rb_aussenstation_CheckedChanged, no model is selected at this point, so OK is not
        ' enabled here.
        OK_aktivieren()

    End Sub

    ''' <summary>
    ''' Like the bus, access and IP handlers, this one does not call OK_aktivieren after rebuilding
    ''' the list.
    ''' </summary>
    Private Sub rb_senakt_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb_senakt.CheckedChanged

        ListBox2.Items.Clear()

        ' Several names here are built as dummy devices in OK_Button_Click, for example FBS1100,
        ' TKI01, FBI6100 and "TVDUM4 Slave".
        If My.Settings.obdavio Then
            ListBox2.Items.Add("TOER2-EB")
            ListBox2.Items.Add("BRE2-SG")
            ListBox2.Items.Add("BRE2-EB")
            ListBox2.Items.Add("TVTCUM4")
            ListBox2.Items.Add("FVM1000")
            ListBox2.Items.Add("FVU1200")
            ListBox2.Items.Add("TKI12 Typ 4")
            ListBox2.Items.Add("TKI12 Typ 16")
            ListBox2.Items.Add("TKI12 Typ 32")
            ListBox2.Items.Add("TKI12 Typ 64")
            ListBox2.Items.Add("FBI6101")
            ListBox2.Items.Add("AVS110")
            ListBox2.Items.Add("TVDUM4 Master")
            ListBox2.Items.Add("TVDUM4 Slave")
            ListBox2.Items.Add("AVS210")
            ListBox2.Items.Add("AVS2100")
            ListBox2.Items.Add("TCR50")
            ListBox2.Items.Add("TRE2")
            ListBox2.Items.Add("FBA4100")
            ListBox2.Items.Add("FFL1000")
            ListBox2.Items.Add("FAA1250")
            ListBox2.Items.Add("FAA1200")
            ListBox2.Items.Add("FVU1210")
            ListBox2.Items.Add("FIS1100")
            ListBox2.Items.Add("FBS1100")
            ListBox2.Items.Add("TKI01")
            ListBox2.Items.Add("FBI6100")
            ListBox2.Items.Add("FBI4410")
            ListBox2.Items.Add("TKID12")
            ListBox2.Items.Add("FBS1105")
            ListBox2.Items.Add("FBI30")
            ListBox2.Items.Add("SK60")
            ListBox2.Items.Add("FBC3000")
            ListBox2.Items.Add("FBC3010")
            ListBox2.Items.Add("FBI4500")
            ListBox2.Items.Add("PFSXX")
            ListBox2.Items.Add("PFCXX")
            ListBox2.Items.Add("PUD700")
            ListBox2.Items.Add("AMI10410")
            ListBox2.Items.Add("AVS1100")
            ListBox2.Items.Add("AVS210")
            ListBox2.Items.Add("AVS2100")
            ListBox2.Items.Add("AVC1")
            ListBox2.Items.Add("FBI6126")
            ListBox2.Items.Add("FBI6127")
            ListBox2.Items.Add("FBI6131")
            ListBox2.Items.Add("FBI6110")
            ListBox2.Items.Add("Beleuchtungsmodul")

            ListBox2.Items.Add("FBI6122")
            ListBox2.Items.Add("HBA30")
            ListBox2.Items.Add("BLM30")

            ListBox2.Items.Add(set_string(938, "Gerät ohne Bus"))


        End If

        ' Besides the TKLW family, this block adds the TKTI02REG Typ entries, built as
        ' Fbo1100Device, and TKTR24EB, which falls into the dummy case.
        If My.Settings.belsavex Then
            ListBox2.Items.Add("TKTR24U")
            ListBox2.Items.Add("TKTR24REG")
            ListBox2.Items.Add("TKBRE1REG")
            ListBox2.Items.Add("TKTR24EB")
            ListBox2.Items.Add("TKBRE1U")
            ListBox2.Items.Add("TKVU4REG")
            ListBox2.Items.Add("TKLW")
            ListBox2.Items.Add("TKLWA15AL")
            ListBox2.Items.Add("TKLWA15SW")
            ListBox2.Items.Add("TKLWA15W")
            ListBox2.Items.Add("TKLWA15WW")
            ListBox2.Items.Add("TKLWAL2915")
            ListBox2.Items.Add("TKLWAL2915AN")
            ListBox2.Items.Add("TKLWCD15GR")
            ListBox2.Items.Add("TKLWCD15LG")
            ListBox2.Items.Add("TKLWCD15SW")
            ListBox2.Items.Add("TKLWCD15W")
            ListBox2.Items.Add("TKLWCD15WW")
            ListBox2.Items.Add("TKLWES2915")
            ListBox2.Items.Add("TKLWLS15LG")
            ListBox2.Items.Add("TKLWLS15SW")
            ListBox2.Items.Add("TKLWLS15W")
            ListBox2.Items.Add("TKLWLS15WW")
            ListBox2.Items.Add("TKTI02REG Typ 4")
            ListBox2.Items.Add("TKTI02REG Typ 16")
            ListBox2.Items.Add("TKTI02REG Typ 32")
            ListBox2.Items.Add("TKTI02REG Typ 64")

        End If

    End Sub

    ''' <summary>
    ''' Only ever enables OK and never turns it off again, so OK_Button_Click repeats the project,
    ''' serial and model checks itself. VB And evaluates every operand here.
    ''' </summary>
    Private Sub OK_aktivieren()
        ' All four conditions must hold: a non-empty serial, exactly one model, exactly one
        ' project, and one of the two station buttons enabled. Enabled is tested, not Checked, so
        ' choosing the bus or access category does not block OK.
        If Seriennummer1.Text <> "" And ListBox2.SelectedItems.Count = 1 And lb_projekt.SelectedItems.Count = 1 And (rb_aussenstation.Enabled = True Or rb_Innenstation.Enabled = True) Then
            OK_Button.Enabled = True
        End If
    End Sub

    Private Sub lb_projekt_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lb_projekt.SelectedIndexChanged
        ' Selecting a project can be the last of the three inputs, so the check runs again here.
        OK_aktivieren()
    End Sub

    Private Sub ListBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox2.SelectedIndexChanged
        ' Choosing any model clears the serial box, so the serial has to be typed after the model
        ' is chosen. "AMI STATION" instead gets "0" and a hidden box, which satisfies the
        ' non-empty checks in OK_aktivieren and OK_Button_Click.
        If ListBox2.SelectedItem = "AMI STATION" Then
            Seriennummer1.Text = "0"
            Seriennummer1.Visible = False
        Else
            Seriennummer1.Text = ""
            Seriennummer1.Visible = True
        End If

        ' For an ordinary model, the serial box has just been emptied, so this call leaves OK as
        ' it was. Only the "AMI STATION" path can satisfy the check here.
        OK_aktivieren()

    End Sub

    Private Sub Seriennummer1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Seriennummer1.TextChanged
        ' Typing the serial is normally the last input, and each keystroke runs the check again.
        OK_aktivieren()
    End Sub

    ''' <summary>
    ''' Runs only the designer setup. Captions and lists are filled later by the Load and
    ''' CheckedChanged handlers.
    ''' </summary>
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' Fills the power-supply models. "Versorgungsgerät" and "Gerät ohne Bus" come from set_string
    ''' and are matched in OK_Button_Click through the same ids 974 and 938. Every entry here except
    ''' VBVS30, BVS30, NBV3210 and BVS25 ends in the dummy case.
    ''' </summary>
    Private Sub rb_bus_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb_bus.CheckedChanged
        ListBox2.Items.Clear()

        If My.Settings.obdavio Then

            ListBox2.Items.Add("PSG/VBVS05")
            ListBox2.Items.Add("BVS20")
            ListBox2.Items.Add("BVS100")
            ListBox2.Items.Add(set_string(974, "Versorgungsgerät"))
            ListBox2.Items.Add("VBVS30")
            ListBox2.Items.Add("BVS30")
            ListBox2.Items.Add("NBV3210")
            ListBox2.Items.Add("BVS25")
            ListBox2.Items.Add("BSG2")
            ListBox2.Items.Add(set_string(938, "Gerät ohne Bus"))

        End If

        If My.Settings.belsavex Then
            ListBox2.Items.Add("TKSVSTG60REG")
            ListBox2.Items.Add("TKSVSTG600REG")
            ListBox2.Items.Add("TKSV2500REG")
        End If
    End Sub

    ''' <summary>
    ''' Fills the access-control models, all of them from the obdavio setting. With only belsavex
    ''' on, the list stays empty.
    ''' </summary>
    Private Sub rb_zutritt_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb_zutritt.CheckedChanged
        ListBox2.Items.Clear()

        If My.Settings.obdavio Then
            ListBox2.Items.Add("CL12ef/CL12az")
            ListBox2.Items.Add("ACL12")
            ListBox2.Items.Add("tPAKL-M")
            ListBox2.Items.Add("tLeser-M (DC90.0300)")
            ListBox2.Items.Add("iPAKL")
            ListBox2.Items.Add("tPAKL")
            ListBox2.Items.Add("iPDS")
            ListBox2.Items.Add("tPDS")
            ListBox2.Items.Add("iPES")
            ListBox2.Items.Add("tPES")
            ListBox2.Items.Add("iLeser")
            ListBox2.Items.Add("tLeser")
            ListBox2.Items.Add("cPAKL")
            ListBox2.Items.Add("tLeser-M")
            ListBox2.Items.Add("A-Codelock")
            ListBox2.Items.Add(set_string(938, "Gerät ohne Bus"))
        End If

    End Sub

    ''' <summary>
    ''' "dummyIP" matches its own empty case in OK_Button_Click. "ASI91000" matches no case and
    ''' reaches Case Else.
    ''' </summary>
    Private Sub rb_ip_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb_ip.CheckedChanged
        ListBox2.Items.Clear()

        If My.Settings.obdavio Then
            ListBox2.Items.Add("ASI91000")
            ListBox2.Items.Add("dummyIP")

        End If

    End Sub

    ''' <summary>
    ''' FormClosed runs however the dialog closes, whether through OK, Cancel or the window's close
    ''' box, so the menu entries disabled in dialog_add_device_Load are enabled again on every path.
    ''' </summary>
    Private Sub dialog_add_device_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        form_main.HinzufügenToolStripMenuItem.Enabled = True
        form_main.MenuGeraetHinzufuegen.Enabled = True
    End Sub

    ''' <summary>
    ''' Focus follows the pointer: hovering gives the list focus, so mouse-wheel input goes to it,
    ''' and leaving hands focus back to the serial box.
    ''' </summary>
    Private Sub ListBox2_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListBox2.MouseHover
        ListBox2.Focus()
    End Sub

    Private Sub ListBox2_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListBox2.MouseLeave
        Seriennummer1.Focus()
    End Sub
End Class
