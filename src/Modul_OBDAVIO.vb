Option Compare Text

''' <summary>
''' Option Compare Text applies to this whole file, so "=" and Select Case on strings ignore case
''' here. An art of "a" matches "A", and a Kennung of "1ea" matches "1EA". .NET methods such as
''' StartsWith and Replace are not affected and still compare by case.
''' </summary>
Module Modul_OBDAVIO
#Region "Kennung unique Buchstabe"
    ''' <summary>
    ''' These are display names, not unique keys. Several constants share one text: the Ami1090x and
    ''' Ami1091x pairs, the Fbo1100 and Fbo1110 families, FdeCode and Afp10000Code, and PukCode and
    ''' _PUKerw. Comparing a name string cannot tell such pairs apart.
    ''' </summary>
    Public Const PakTag As String = "PAK"
    ''' <summary>
    ''' The text names two items joined by a comma and a space. VpucVpukCode joins its pair with a
    ''' bare comma and PxtCode with a comma and a space, so code that compares or splits these texts
    ''' has to allow for both spellings.
    ''' </summary>
    Public Const Avc11Code As String = "AVC11, VPAK"
    ''' <summary>
    ''' The art "2" code "270" sets its PakDevice name to this text with ":" appended, giving
    ''' "VPAK0x/2D:". Editing the text renames those entries only. The object built there stays a
    ''' PakDevice with argument 3, the same as for code "280".
    ''' </summary>
    Public Const Avc12Code As String = "VPAK0x/2D"
    Public Const Tcu3Code As String = "TCU3"
    Public Const Asi11010Code As String = "ASI11010"
    Public Const ExpanderTcke3Code As String = "Expander TCKE3"
    Public Const Ami11100Code As String = "AMI11100"
    Public Const Ami11110Code As String = "AMI11110"
    ''' <summary>
    ''' The VPDS branch searches the model name for this exact text and swaps it for "PxS". The
    ''' search is case-sensitive, so "pds" in lower case is left alone. A name part such as the
    ''' "PDS" inside "iPDS" would be swapped too.
    ''' </summary>
    Public Const PdsCode As String = "PDS"
    Public Const PesCode As String = "PES"
    Public Const PukCode As String = "PUK"
    ''' <summary>
    ''' The art "2" code "4E0" names its PukDevice with this text plus ":". Such entries therefore
    ''' read "PUK-DSP:", whatever name the PukDevice constructor itself assigns.
    ''' </summary>
    Public Const PukDspCode As String = "PUK-DSP"
    Public Const Tcu2Code As String = "TCU2"
    Public Const VpdcCode As String = "VPDC"
    Public Const _AVE_VPES As String = "VPEC"
    Public Const VpucVpukCode As String = "VPUC,VPUK"
    Public Const Ad1Code As String = "AD1"
    Public Const Ad2Code As String = "AD2"
    Public Const DitV2Code As String = "DIT V2.0"
    Public Const Ami11603Code As String = "AMI11603"
    ''' <summary>
    ''' Ami10901 to Ami10904 have the same texts as Ami10911 to Ami10914 below.
    ''' </summary>
    Public Const Ami10901Code As String = "1 Taster Tastenmodul"
    Public Const Ami10902Code As String = "2 Taster Tastenmodul"
    Public Const Ami10903Code As String = "3 Taster Tastenmodul"
    Public Const Ami10904Code As String = "4 Taster Tastenmodul"
    Public Const Ami10911Code As String = "1 Taster Tastenmodul"
    Public Const Ami10912Code As String = "2 Taster Tastenmodul"
    Public Const Ami10913Code As String = "3 Taster Tastenmodul"
    Public Const Ami10914Code As String = "4 Taster Tastenmodul"
    Public Const Ami10100Code As String = "ADIT 100"
    Public Const Ami10102Code As String = "ADIT 200"
    Public Const Ami10105Code As String = "ADIT 1000"
    Public Const Ami50Code As String = "AMI50"
    Public Const FdeCode As String = "AFP10000"
    Public Const Imm1000Code As String = "TCH30"
    Public Const Imm1100Code As String = "TCHE30"
    Public Const Imm1110Code As String = "TCHEE30"
    Public Const Imm1300Code As String = "VTCH30"
    Public Const Imm1310Code As String = "VTCHE30"
    Public Const Imm1500Code As String = "IMM1500"
    ''' <summary>
    ''' The art "1" code "200" sets its ImmDevice name to the literal "TC31:". That equals this text
    ''' plus ":" but is not built from it, so the two must be edited together.
    ''' </summary>
    Public Const Isw4100Code As String = "TC31"
    Public Const Imm2100Code As String = "TCE31"
    Public Const Imm2110Code As String = "TCEE31"
    Public Const Imm2300Code As String = "VTC31"
    Public Const Imm2310Code As String = "VTCE31"
    Public Const Imm2500Code As String = "IMM2500"
    Public Const Ish1030Code As String = "TTS25"
    Public Const Ish3030Code As String = "TCH50"
    Public Const Ish3022Code As String = "ISH3022"
    Public Const Ish3130Code As String = "TCH50P"
    Public Const Ish3230Code As String = "TCH50 GFA"
    Public Const Isw3030Code As String = "TC50"
    Public Const Isw3130Code As String = "TC50P"
    Public Const Isw3230Code As String = "TC50 GFA"
    Public Const Isw3330Code As String = "TC50 BW"
    Public Const Ivh3222Code As String = "VTCH50"
    ''' <summary>
    ''' The ecoos branches of art "1" pass the literal texts "2210", "2211" and "2212", not any of
    ''' these ecoos names. Renaming a constant here does not change what those constructors receive.
    ''' </summary>
    Public Const Ivw2210Code As String = "ecoos"
    Public Const Ivw2211Code As String = "ecoos R1.00"
    Public Const Ivw2212Code As String = "ecoos R1.00 GFA"
    Public Const Ivw2210GfaCode As String = "IVW2210-GFA (Ecoos)"
    ''' <summary>
    ''' Likewise the SkyDevice branches pass 2220 and "2221", and the skyline branches pass 3011 and
    ''' 3012, rather than these texts.
    ''' </summary>
    Public Const Ivw2220Code As String = "sky"
    Public Const Ivw2221Code As String = "sky R1.00"
    Public Const Ivw3011Code As String = "skyline plus"
    Public Const Ivw3012Code As String = "skyline/Aldup"
    Public Const Tc2000Code As String = "TC2000"
    Public Const Tc20PCode As String = "TC20P"
    Public Const Tc20FCode As String = "TC20F"
    Public Const Tc20LCode As String = "TC20L"
    Public Const Tc20LsCode As String = "TC20LS"
    Public Const Tc40Code As String = "TC40"
    Public Const Vtc40Code As String = "VTC40"
    Public Const Tc40V2Code As String = "TC40V2"
    Public Const Vtc42Code As String = "VTC42V2"
    Public Const VmeCode As String = "VME"
    Public Const VmhCode As String = "VMH"
    Public Const VmlCode As String = "VML"
    Public Const VmfCode As String = "VMF"
    Public Const Isw42x0Code As String = "ISW42x0"
    Public Const TtnTtfCode As String = "TTN/TTF"
    Public Const Tts30Code As String = "TTS30"
    Public Const Cai2000Code As String = "carus"
    Public Const Cai1000Code As String = "CAI1000"
    Public Const Cai1100Code As String = "CAI1100"
    Public Const Cai1200Code As String = "CAI1200"
    Public Const Cai2100Code As String = "CAI2100"
    Public Const Cai2200Code As String = "CAI2200"

    ''' <summary>
    ''' This is the default name passed to Tre2Device for the art "6" code "500". When
    ''' My.Settings.version is 2 the branch passes "TKTR24U" instead, so this text reaches the
    ''' object only under other settings versions.
    ''' </summary>
    Public Const Tre2Code As String = "TRE2"
    ''' <summary>
    ''' This is the default name for the art "6" code "510", which also builds a Tre2Device. Under
    ''' settings version 2 it is replaced by the same "TKTR24U" text that code "500" gets.
    ''' </summary>
    Public Const _TOER2_EB As String = "TOER2-EB"
    Public Const Fba4100Code As String = "FBA4100"
    ''' <summary>
    ''' This is the default name for the art "6" code "530", and settings version 2 swaps it for
    ''' "TKTR24REG". The object built is a Tre2Device, like the objects for "500", "510" and "520",
    ''' not a class of its own.
    ''' </summary>
    Public Const Faa1200Code As String = "FAA1200"
    ''' <summary>
    ''' Passed unchanged to Tre2Device for the art "6" code "520", whatever the settings version is.
    ''' </summary>
    Public Const Ffl1000Code As String = "FFL1000"
    ''' <summary>
    ''' This is the default name for the art "6" code "300" BreDevice. Settings version 2 replaces
    ''' it with "TKBRE1REG".
    ''' </summary>
    Public Const Bre2SgCode As String = "BRE2-SG"
    ''' <summary>
    ''' This is the default name for the art "6" code "400" BreDevice, and settings version 2
    ''' replaces it with "TKBRE1U". Codes "300" and "400" pass nothing but this name, so the name is
    ''' all that sets them apart.
    ''' </summary>
    Public Const Bre2EbCode As String = "BRE2-EB"

    Public Const Vsw4Code As String = "TVTCUM4"
    Public Const _FVU1401_Master As String = "TVDUM4 Master"
    ''' <summary>
    ''' The art "6" code "881" builds a dummy entry from this text plus ":" and sets tree node 2
    ''' first. Code "880" builds a full Fvu1401Device instead.
    ''' </summary>
    Public Const _FVU1401_Slave As String = "TVDUM4 Slave"
    ''' <summary>
    ''' Passed as the name to VswDevice for the art "6" code "000", without the ":" that the dummy
    ''' branches append. Code "801" builds the same class from the literal "TKVU4REG".
    ''' </summary>
    Public Const Fvu1210Code As String = "FVU1210"
    Public Const Fis1100Code As String = "FIS1100"
    Public Const Fbs1100Code As String = "FBS1100"
    Public Const Tki01Code As String = "TKI01"
    ''' <summary>
    ''' Fbi6100Code, Fbi6101Code, Fbi4410Code and Fbi6110Code become dummy names with ":" appended
    ''' in the art "7" branch. They serve codes "000", "010", "001" and "020" in that order, each
    ''' with tree node 2 set beforehand.
    ''' </summary>
    Public Const Fbi6100Code As String = "FBI6100"
    Public Const Fbi6101Code As String = "FBI6101"
    Public Const Fbi6110Code As String = "FBI6110"
    Public Const Fbi4410Code As String = "FBI4410"
    Public Const Fvm1000Code As String = "FVM1000"
    ''' <summary>
    ''' The Fbo1100 names equal the Fbo1110 names one for one, for example both Fbo1100Code and
    ''' Fbo1110Code are "TKI12".
    ''' </summary>
    Public Const Fbo1100Code As String = "TKI12"
    Public Const Fbo1100Typ4Code As String = "TKI12 Typ 4"
    Public Const Fbo1100Typ16Code As String = "TKI12 Typ 16"
    Public Const Fbo1100Typ32Code As String = "TKI12 Typ 32"
    Public Const Fbo1100Typ64Code As String = "TKI12 Typ 64"
    Public Const Fbo1200Code As String = "TKID12"
    Public Const Fbo1110Code As String = "TKI12"
    Public Const Fbo1110Typ4Code As String = "TKI12 Typ 4"
    Public Const Fbo1110Typ16Code As String = "TKI12 Typ 16"
    Public Const Fbo1110Typ32Code As String = "TKI12 Typ 32"
    Public Const Fbo1110Typ64Code As String = "TKI12 Typ 64"
    Public Const Fbo1210Code As String = "TKID12"
    Public Const Fbs1105Code As String = "FBS1105"
    Public Const Fvu1200Code As String = "FVU1200"

    Public Const Fil1101Code As String = "TCR50"
    ''' <summary>
    ''' The art "7" code "100" builds a dummy named with this text plus ":", so the entry shows
    ''' "FBI30:".
    ''' </summary>
    Public Const Fbi4200Code As String = "FBI30"
    Public Const Fbc2000Code As String = "SK60"
    ''' <summary>
    ''' Fbc3000Code and Fbc3010Code name the dummy entries for the art "6" codes "A00" and "A01".
    ''' Each has ":" appended and tree node 2.
    ''' </summary>
    Public Const Fbc3000Code As String = "FBC3000"
    Public Const Fbc3010Code As String = "FBC3010"
    Public Const Fbi4500Code As String = "FBI4500"

    Public Const Ami11400Code As String = "Beleuchtungsmodul"
    ''' <summary>
    ''' PfsxxCode and PfcxxCode name the dummy entries for the art "9" codes "001" and "002". Each
    ''' has ":" appended and tree node 2 set beforehand.
    ''' </summary>
    Public Const PfsxxCode As String = "PFSXX"
    Public Const PfcxxCode As String = "PFCXX"
    ''' <summary>
    ''' Only the art "9" code "804" uses this text, for a dummy entry. The art "6" code "D08"
    ''' carries the same PUD700 remark but builds an Ami10410Device and does not use this constant.
    ''' </summary>
    Public Const Pud700Code As String = "PUD700"
    Public Const Ami10410Code As String = "AMI10410"
    ''' <summary>
    ''' The art "4" code "000" names its dummy entry with this text plus ":" after setting tree node
    ''' 3, the same node the art "1" codes "1B3" to "1B5" get.
    ''' </summary>
    Public Const PsgVbvs05Code As String = "PSG/VBVS05"
    Public Const Bvs20Code As String = "BVS20"
    ''' <summary>
    ''' The art "4" BVS branches set the names "BVS30:", "NBV3210:" and "VBVS30:" as typed literals.
    ''' These equal Bvs30Code, Nbv3210Code and Vbvs30Code plus ":" but are not built from them.
    ''' </summary>
    Public Const Bvs30Code As String = "BVS30"
    Public Const Bvs100Code As String = "BVS100"
    Public Const Nbv3210Code As String = "NBV3210"
    Public Const Vbvs30Code As String = "VBVS30"
    Public Const Bsg2Code As String = "BSG2"

    Public Const _iPAKL As String = "iPAKL"
    Public Const _tPAKL As String = "tPAKL"
    Public Const IpdsCode As String = "iPDS"
    Public Const TpdsCode As String = "tPDS"
    Public Const IpesCode As String = "iPES"
    Public Const TpesCode As String = "tPES"
    Public Const _iLeser As String = "iLeser"
    Public Const _tLeser As String = "tLeser"
    Public Const _cPAKL As String = "cPAKL"
    Public Const _codelock12 As String = "CL12ef/CL12az"
    Public Const _tLeser_M As String = "tLeser-M"
    Public Const _tPAKL_M As String = "tPAKL-M"
    Public Const Ami11200Code As String = "ACL12"
    Public Const Ami12300Code As String = "tLeser-M (DC90.0300)"
    Public Const Ami10610Code As String = "AMI10610"
    Public Const Ami10500Code As String = "AMI10500"
    Public Const Ami10700Code As String = "AMI10700"
    Public Const Ami10800Code As String = "AMI10800"
    Public Const Ami11000Code As String = "AMI11000"
    Public Const Ami11300Code As String = "AMI11300"
    Public Const _CSCHLOSS As String = "CL12"
    Public Const Dcs263111Code As String = "DCS263111"
    Public Const _ACodelock As String = "A-Codelock"

    ''' <summary>
    ''' Named Ivx9001Code but holding "IVW9030". The art "1" code "194" passes it to a dummy entry
    ''' as is, with no ":" appended and tree node 0.
    ''' </summary>
    Public Const Ivx9001Code As String = "IVW9030"
    Public Const PxtCode As String = "PDT, PET/04"
    Public Const Pdt04Code As String = "PDT/04"
    Public Const Pet04Code As String = "PET/04"
    Public Const Faa1250Code As String = "FAA1250"
    Public Const Fbi6119Code As String = "AVS110"
    Public Const Fbi6121Code As String = "AVS1100"
    Public Const Fbi6122Code As String = "FBI6122"
    Public Const Fbi6131Code As String = "FBI6131"
    ''' <summary>
    ''' The art "2" codes "C40", "C41" and "C42" pass Cae1001Code, Cae1002Code and Cae1003Code to
    ''' IrisDevice, the same class the Cae200x texts below are used with.
    ''' </summary>
    Public Const Cae1001Code As String = "CAE1001"
    Public Const Cae1002Code As String = "CAE1002"
    Public Const Cae1003Code As String = "CAE1003"

    ''' <summary>
    ''' Cae2001Code to Cae2003Code name IrisDevice entries for two code series, "C50" to "C52" and
    ''' "C60" to "C62", with one text for each position in the series.
    ''' </summary>
    Public Const Cae2001Code As String = "Iris 01"
    Public Const Cae2002Code As String = "Iris 02"
    Public Const Cae2003Code As String = "Iris 03"

    ''' <summary>
    ''' Same text as FdeCode.
    ''' </summary>
    Public Const Afp10000Code As String = "AFP10000"

    Public Const Asx13001Code As String = "ASX13001"
    Public Const Asx13002Code As String = "ASX13002"
    Public Const Asx13003Code As String = "ASX13003"
    Public Const Asx13004Code As String = "ASX13004"
    Public Const Asx13005Code As String = "ASX13005"
    Public Const Asx13006Code As String = "ASX13006"

    ''' <summary>
    ''' Ivw9010Code, Ivw9011Code and Ivw9110Code name the dummy entries for the art "1" codes "1E8",
    ''' "1E9" and "1EA". Those branches set tree node 0 and pass the text without ":".
    ''' </summary>
    Public Const Ivw9010Code As String = "IVW9010"
    Public Const Ivw5110Code As String = "VTC60"
    Public Const Isw5010Code As String = "TC60"
    ''' <summary>
    ''' The art "1" codes "027" and "037" store this text in the IndoorStation5x10 drawer field. The
    ''' "+FFL2200:" inserted into names for codes such as "077" is typed out literally, so changing
    ''' this constant does not change those names.
    ''' </summary>
    Public Const Ffl2200Code As String = "FFL2200"
    Public Const Ivh4222Code As String = "VTCH50/2D"
    Public Const Fbi1210Code As String = "FBI1210"
    Public Const _TCKE As String = "TCKE"
    Public Const _PETalt As String = "PET"
    Public Const _PDTalt As String = "PDT"
    ''' <summary>
    ''' Same text as PukCode.
    ''' </summary>
    Public Const _PUKerw As String = "PUK"
    ''' <summary>
    ''' The art "1" codes "1B3", "1B4" and "1B5" all build a dummy named with this text plus ":"
    ''' after setting tree node 3. That branch passes nothing that depends on which of the three
    ''' codes was seen.
    ''' </summary>
    Public Const Ive70Code As String = "IVE70"
    Public Const Vsw05Code As String = "VSW05"
    Public Const Hba30Code As String = "HBA30"
    Public Const Blm30Code As String = "BLM30"
    Public Const Adx5Code As String = "ADX5"
    Public Const Ivw5210Code As String = "VTC60/2D"
    Public Const Asi31000Code As String = "ASI31000"
    Public Const Nvv1000Code As String = "NVV1000"

    Public Const Fbi6123Code As String = "AVS210"
    Public Const Fbi6124Code As String = "AVS2100"
    Public Const Fbi6125Code As String = "AVC1"
    Public Const W2Code As String = "W2"
    Public Const Tcu4Code As String = "TCU4"

    Public Const PesProV6DCode As String = "PES Pro V6D"
    Public Const _PESProAudio As String = "PES Pro Audio"
    Public Const PesProV2DCode As String = "PES Pro V2D"
    Public Const Pet2Code As String = "PET2"

    Public Const Isw5020Code As String = "ISW5020"
    Public Const Isw5030Code As String = "ISW5030"
    Public Const Nbv2600Code As String = "BVS25"


    Public Const Ivw9011Code As String = "VTP10"
    Public Const Isw5033Code As String = "ISW5033"
    Public Const Isw6031Code As String = "ISW6031"
    Public Const Ivh7510Code As String = "VTCH70"
    Public Const Ivw7510Code As String = "VTC70"
    Public Const Ish7010Code As String = "TCH70"
    Public Const Isw7010Code As String = "TC70"
    Public Const Isw6010Code As String = "ISW6010"
    Public Const Isw7020Code As String = "ISW7020"
    Public Const Isw7030Code As String = "TC(H)70"
    Public Const Ivw7520Code As String = "IVW7520"
    Public Const Ivw6511Code As String = "IVW6511"
    Public Const Fbi6126Code As String = "FBI6126"
    Public Const Fbi6127Code As String = "FBI6127"
    ''' <summary>
    ''' The "+SmartStick:" text inserted into IndoorStation5x10 names is written out in each branch,
    ''' not built from this constant. The two must be kept in step by hand.
    ''' </summary>
    Public Const _SmartStick As String = "SmartStick"
    Public Const Isw3340Code As String = "ISW3340"
    Public Const _PESProVideo As String = "AVA6xxxxx"
    Public Const PesProCode As String = "AxAxxxxxx"
    Public Const Ivw9110Code As String = "IVW9110"
#End Region

    ''' <summary>
    ''' Matches a device's reported code to a device model and stores it in project.geraeteliste
    ''' under the device's serial number. The art character picks the group and Kennung picks the
    ''' model within it. The same Kennung can mean different models in different groups: "800"
    ''' builds a Vtch50Device under art "0" and an ecoos under art "1". If no case matches, nothing
    ''' is added or removed and the device stays unrecognised.
    ''' </summary>
    Public Sub Geraet_identifizieren(ByVal Kennung As String, ByVal art As Char, ByVal device As obdavio_device, ByVal project As obdavio_project, ByVal fw_version As String)
        ' Read once and used as the list key by every branch, so each device has at most one entry
        ' per serial number.
        Dim seriennummer As String = device.serialnumber
        ' Only the art values "0" to "9", "A" and "B" have branches. Any other character skips the
        ' whole Select and changes nothing in the list.
        Select Case art
            Case "0"    '0xx Nebenstellen, Sensoren ...
                ' Kennung is compared as a whole text and the first listed match wins. Letters
                ' match in either case, so "c01" selects the same VmxDevice branch as "C01".
                Select Case Kennung
                    Case "000"
                        ' The second Ish3030Configurator argument is set per code, not derived
                        ' from it. In art "0", codes "000" to "003" give 0, 2, 7 and 4. In art
                        ' "1", codes "010", "011", "013", "015" and "017" give 1, 3, 5, 6 and 8.
                        ' Copy each pair as listed when adding a code.
                        Dim ish3030 As New Ish3030Configurator(device, 0)
                        ' Removing before adding replaces any entry an earlier identification left
                        ' under this serial number. It avoids a second entry for the same key.
                        ' Every branch below follows the same remove, add, set-erkannt order.
                        project.geraeteliste.Remove(seriennummer)
                        project.geraeteliste.Add(ish3030, seriennummer)
                        ish3030.erkannt = True
                    Case "001"
                        Dim ish3030 As New Ish3030Configurator(device, 2)
                        project.geraeteliste.Remove(seriennummer)
                        project.geraeteliste.Add(ish3030, seriennummer)
                        ish3030.erkannt = True
                    Case "002"
                        Dim ish3030 As New Ish3030Configurator(device, 7)
                        project.geraeteliste.Remove(seriennummer)
                        project.geraeteliste.Add(ish3030, seriennummer)
                        ish3030.erkannt = True
                    Case "003"
                        Dim ish3030 As New Ish3030Configurator(device, 4)
                        project.geraeteliste.Remove(seriennummer)
                        project.geraeteliste.Add(ish3030, seriennummer)
                        ish3030.erkannt = True
                        '--- VTC Nebenstellen, Sensoren ...
                    Case "800"
                        ' Codes "800" and "900" build the same Vtch50Device and differ only in the
                        ' second argument, 0 or 1.
                        Dim ivh3222 As New Vtch50Device(device, 0)
                        project.geraeteliste.Remove(seriennummer)
                        project.geraeteliste.Add(ivh3222, seriennummer)
                        ivh3222.erkannt = True
                    Case "900"
                        Dim ivh3222 As New Vtch50Device(device, 1)
                        project.geraeteliste.Remove(seriennummer)
                        project.geraeteliste.Add(ivh3222, seriennummer)
                        ivh3222.erkannt = True
                        ' IMM Eingang
                    Case "B00"  'TCE30
                        ' Code "B00" passes 1 and 9. The art "1" codes "200" and "201" build
                        ' ImmDevice with 2 and 9, so the middle argument is the only difference
                        ' between the groups.
                        Dim imm As New ImmDevice(device, 1, 9)
                        project.geraeteliste.Remove(seriennummer)
                        project.geraeteliste.Add(imm, seriennummer)
                        imm.erkannt = True

                    Case "C01" 'VMX IN
                        ' The VmxDevice argument does not follow the code's last digit: "C01"
                        ' passes 0, "C00" passes 1 and "C02" passes 2.
                        Dim vmx As New VmxDevice(device, 0)
                        project.geraeteliste.Remove(seriennummer)
                        project.geraeteliste.Add(vmx, seriennummer)
                        vmx.erkannt = True

                    Case "C00" 'VMX OUT
                        Dim vmx As New VmxDevice(device, 1)
                        project.geraeteliste.Remove(seriennummer)
                        project.geraeteliste.Add(vmx, seriennummer)
                        vmx.erkannt = True
                    Case "C02" 'VMX IN OUT
                        Dim vmx As New VmxDevice(device, 2)
                        project.geraeteliste.Remove(seriennummer)
                        project.geraeteliste.Add(vmx, seriennummer)
                        vmx.erkannt = True

                    Case "180", "181", "182", "183", "184", "185", "186", "187"
                        ' i_treenode is written on the shared device before the model object is
                        ' built from it. Moving this after the constructor changes what the
                        ' constructor sees if it reads the value.
                        device.i_treenode = 0
                        ' All eight codes in this block give the same object, and so do the eight
                        ' in the next block, with variants 9 and 10. Unlike the art "1" blocks of
                        ' eight, no code here changes the name or sets a drawer.
                        Dim isw5x10 As New IndoorStation5x10(device, 9)
                        project.geraeteliste.Remove(seriennummer)
                        project.geraeteliste.Add(isw5x10, seriennummer)
                        isw5x10.erkannt = True
                    Case "188", "189", "18A", "18B", "18C", "18D", "18E", "18F"
                        device.i_treenode = 0
                        Dim isw5x10 As New IndoorStation5x10(device, 10)
                        project.geraeteliste.Remove(seriennummer)
                        project.geraeteliste.Add(isw5x10, seriennummer)
                        isw5x10.erkannt = True

                End Select
            ' Because the first matching Case wins, a code added to a second Case line in this
            ' group would never reach that later line. Each code must appear in exactly one Case.
            Case "1"    '1xx Nebenstellen, Sensoren ...
                Select Case Kennung
                    Case "010"
                        Dim ISH3030 As New Ish3030Configurator(device, 1)
                        project.geraeteliste.Remove(seriennummer)
                        project.geraeteliste.Add(ISH3030, seriennummer)
                        ISH3030.erkannt = True
                    Case "011"
                        Dim ISH3030 As New Ish3030Configurator(device, 3)
                        project.geraeteliste.Remove(seriennummer)
                        project.geraeteliste.Add(ISH3030, seriennummer)
                        ISH3030.erkannt = True
                    Case "013"
                        Dim ISH3030 As New Ish3030Configurator(device, 5)
                        project.geraeteliste.Remove(seriennummer)
                        project.geraeteliste.Add(ISH3030, seriennummer)
                        ISH3030.erkannt = True
                    Case "015"
                        Dim ISH3030 As New Ish3030Configurator(device, 6)
                        project.geraeteliste.Remove(seriennummer)
                        project.geraeteliste.Add(ISH3030, seriennummer)
                        ISH3030.erkannt = True
                    Case "017"
                        Dim ISH3030 As New Ish3030Configurator(device, 8)
                        project.geraeteliste.Remove(seriennummer)
                        project.geraeteliste.Add(ISH3030, seriennummer)
                        ISH3030.erkannt = True
                    Case "194"
                        device.i_treenode = 0
                        ' The art "1" dummy entries use two tree nodes. Codes "194", "1E8", "1E9"
                        ' and "1EA" set 0 before building, while "1B3" to "1B5" set 3.
                        Dim IVW9030 As New dummy(device, Ivx9001Code)
                        project.geraeteliste.Remove(seriennummer)
                        project.geraeteliste.Add(IVW9030, seriennummer)
                        IVW9030.erkannt = True
                        '==PDT/04 ==================================================================
                    Case "400" 'PDT-Main
                        ' The same code means a different model in other art groups. "400" builds
                        ' a PakDevice in art "2", a BreDevice in art "6", an Fbi4500Device in art
                        ' "7" and an Afp10000Device in art "9". A code is only meaningful together
                        ' with its art character.
                        Dim pdt As New E60Device(device)
                        project.geraeteliste.Remove(seriennummer)
                        project.geraeteliste.Add(pdt, seriennummer)
                        pdt.erkannt = True

                    Case "410" 'IS Main Web PDT-Main AS Buskopf M-Bus
                        ' Code "410" always passes the fixed 4095 where "420" passes the parsed
                        ' firmware value.
                        Dim pdt As New BelsavexIsDevice(device, 1, 4095)  ' TKMis01
                        project.geraeteliste.Remove(seriennummer)
                        project.geraeteliste.Add(pdt, seriennummer)
                        pdt.erkannt = True
                    Case "420" 'IS Main Web PDT-Main AS Buskopf M-Bus
                        ' fw_version is read as hex text. For example "1A" becomes 26. Text that
                        ' is empty or not hex throws an InvalidCastException, and the list is left
                        ' unchanged.
                        Dim pdt As New BelsavexIsDevice(device, 2, CInt("&H" & fw_version))
                        project.geraeteliste.Remove(seriennummer)
                        project.geraeteliste.Add(pdt, seriennummer)
                        pdt.erkannt = True
                        '== IMM Eingang 
                    Case "200", "201"
                        Dim imm As New ImmDevice(device, 2, 9)
                        ' Both codes build the same model. Only "200" gets the fixed "TC31:" name.
                        If Kennung = "200" Then
                            imm.s_name = "TC31:"
                        End If
                        project.geraeteliste.Remove(seriennummer)
                        project.geraeteliste.Add(imm, seriennummer)
                        imm.erkannt = True
                    Case "208" ''CAI2000 modbus verbindung
                        ' Code "208" builds caixxxx with 9, while "809" later in this group builds
                        ' Cai2000Device. The two codes give different classes.
                        Dim cai2000 As New caixxxx(device, 9)
                        project.geraeteliste.Remove(seriennummer)
                        project.geraeteliste.Add(cai2000, seriennummer)
                        cai2000.erkannt = True
                        '== TC40 oder VTC40 ==============================
                    Case "280", "281"

                        ' Firmware 512 and above selects version 2, and anything lower stays at
                        ' version 1.
                        Dim version As Short = 1
                        ' device.fw_version is compared here as a number. The fw_version parameter
                        ' of this Sub is text and is a separate value. For example, a device
                        ' firmware of 511 keeps version 1 and 512 gives version 2.
                        If device.fw_version >= 512 Then
                            version = 2
                        End If
                        ' The third character decides the flag: "280" gives False and "281" gives
                        ' True.
                        Dim tc40 As New Tc40Device(device, CInt(Kennung.Substring(2, 1)) <> 0, version)
                        project.geraeteliste.Remove(seriennummer)
                        project.geraeteliste.Add(tc40, seriennummer)
                        tc40.erkannt = True
                        '== VTCH50 VTH42 ==================================================
                    Case "800", "805" ' VTCH50/VTH42
                        ' fw_version must have at least two characters. Only its first two are
                        ' passed, as text, and a shorter string throws here.
                        Dim ECOOS As New ecoos(device, fw_version.Substring(0, 2), "2210")
                        project.geraeteliste.Remove(seriennummer)
                        project.geraeteliste.Add(ECOOS, seriennummer)
                        ECOOS.erkannt = True
                    Case "807"
                        ' Codes "807" and "80C" follow the "800" pattern with the third arguments
                        ' "2211" and "2212". All four ecoos codes pass the first two characters of
                        ' fw_version, so "1A05" would pass "1A".
                        Dim ecoos As New ecoos(device, fw_version.Substring(0, 2), "2211")
                        project.geraeteliste.Remove(seriennummer)
                        project.geraeteliste.Add(ecoos, seriennummer)
                        ecoos.erkannt = True
                    Case "809"
                        Dim cai2000 As New Cai2000Device(device)
                        project.geraeteliste.Remove(seriennummer)
                        project.geraeteliste.Add(cai2000, seriennummer)
                        cai2000.erkannt = True
                    Case "80C"
                        Dim ecoos As New ecoos(device, fw_version.Substring(0, 2), "2212")
                        project.geraeteliste.Remove(seriennummer)
                        project.geraeteliste.Add(ecoos, seriennummer)
                        ecoos.erkannt = True
                    Case "810"
                        ' Code "810" passes the number 2220 and "815" passes the text "2221". Any
                        ' conversion between the two forms depends on the SkyDevice constructor's
                        ' parameter type.
                        Dim sky As New SkyDevice(device, 2220)
                        project.geraeteliste.Remove(seriennummer)
                        project.geraeteliste.Add(sky, seriennummer)
                        sky.erkannt = True
                    Case "815"
                        Dim sky As New SkyDevice(device, "2221")
                        project.geraeteliste.Remove(seriennummer)
                        project.geraeteliste.Add(sky, seriennummer)
                        sky.erkannt = True
                        '== skyline skyline mit Aldup ==============================
                    Case "820" 'skyline
                        ' Codes "820" and "830" build the same skyline class, told apart only by
                        ' the number 3011 or 3012.
                        Dim skyline As New skyline(device, 3011)
                        project.geraeteliste.Remove(seriennummer)
                        project.geraeteliste.Add(skyline, seriennummer)
                        skyline.erkannt = True
                    Case "830" 'skyline mit Aldup
                        Dim skyline As New skyline(device, 3012)
                        project.geraeteliste.Remove(seriennummer)
                        project.geraeteliste.Add(skyline, seriennummer)
                        skyline.erkannt = True
                        '== carus  =======================================================
                    Case "1E8"
                        device.i_treenode = 0
                        Dim IVW9010 As New dummy(device, Ivw9010Code)
                        project.geraeteliste.Remove(seriennummer)
                        project.geraeteliste.Add(IVW9010, seriennummer)
                        IVW9010.erkannt = True
                    Case "1EA"
                        device.i_treenode = 0
                        Dim IVW9110 As New dummy(device, Ivw9110Code)
                        project.geraeteliste.Remove(seriennummer)
                        project.geraeteliste.Add(IVW9110, seriennummer)
                        IVW9110.erkannt = True
                    Case "1E9"
                        device.i_treenode = 0
                        Dim VTP10 As New dummy(device, Ivw9011Code)
                        project.geraeteliste.Remove(seriennummer)
                        project.geraeteliste.Add(VTP10, seriennummer)
                        VTP10.erkannt = True
                    Case "1B3", "1B4", "1B5"
                        device.i_treenode = 3
                        Dim ive70 As New dummy(device, Ive70Code & ":")
                        project.geraeteliste.Remove(seriennummer)
                        project.geraeteliste.Add(ive70, seriennummer)
                        ive70.erkannt = True
                    ' These 16 codes share one model. The second digit picks the variant (TC70 = 1
                    ' for "03x", 0 for "02x"). A last digit "7" also sets the FFL2200 drawer, as
                    ' in "027" and "037".
                    Case "020", "021", "022", "023", "024", "025", "026", "027", "030", "031", "032", "033", "034", "035", "036", "037"
                        device.i_treenode = 0
                        Dim TC70 As Short = 0
                        ' For "035" this sets TC70 = 1, and the digit "5" checked below leaves the
                        ' drawer unset. For "027" it leaves 0, and the drawer is set.
                        If Kennung.StartsWith("03") Then TC70 = 1
                        Dim isw5x10 As New IndoorStation5x10(device, TC70)
                        ' Here the drawer field is set but the name keeps its constructor value.
                        ' The later blocks of eight do the opposite for their FFL2200 codes: they
                        ' change only the name and never set schublade.
                        If Kennung.Substring(2, 1) = "7" Then
                            isw5x10.schublade = Ffl2200Code
                        End If
                        project.geraeteliste.Remove(seriennummer)
                        project.geraeteliste.Add(isw5x10, seriennummer)
                        isw5x10.erkannt = True
                    Case "028", "02B", "02F"
                        ' These three branches, and the "068", "06F" and "060" branches after
                        ' them, do not set device.i_treenode. The device keeps whatever value it
                        ' had before this call, unlike the blocks of eight around them, which set
                        ' 0.
                        Dim isw5x10 As New IndoorStation5x10(device, 3)
                        project.geraeteliste.Remove(seriennummer)
                        project.geraeteliste.Add(isw5x10, seriennummer)
                        isw5x10.erkannt = True
                    Case "068", "06F"
                        Dim isw5x10 As New IndoorStation5x10(device, 4)
                        project.geraeteliste.Remove(seriennummer)
                        project.geraeteliste.Add(isw5x10, seriennummer)
                        isw5x10.erkannt = True
                    Case "060"
                        Dim isw5x10 As New IndoorStation5x10(device, 5)
                        project.geraeteliste.Remove(seriennummer)
                        project.geraeteliste.Add(isw5x10, seriennummer)
                        isw5x10.erkannt = True
                    ' "038" to "03F" are listed here with variant 2. "030" to "037" take the
                    ' earlier branch because Select Case uses the first match.
                    Case "038", "039", "03A", "03B", "03C", "03D", "03E", "03F"
                        device.i_treenode = 0
                        Dim isw5x10 As New IndoorStation5x10(device, 2)
                        project.geraeteliste.Remove(seriennummer)
                        project.geraeteliste.Add(isw5x10, seriennummer)
                        isw5x10.erkannt = True
                    ' The IndoorStation5x10 argument is a fixed variant per block of eight: 6 for
                    ' "070"-"077", 11 for "078"-"07F", 7 for "080"-"087", 8 for "088"-"08F", 12
                    ' for "058"-"05F", 13 for "C70"-"C77", 14 for "C90"-"C97" and 15 for
                    ' "C80"-"C87". It does not follow the hex order of the codes.
                    Case "070", "071", "072", "073", "074", "075", "076", "077"
                        device.i_treenode = 0
                        Dim isw5x10 As New IndoorStation5x10(device, 6)
                        ' In each block of eight, the codes ending "6" and "7" (here "076" and
                        ' "077") only change the name. Every ":" in s_name gets the accessory
                        ' inserted before it, so "X:" becomes "X+SmartStick:". A name with no ":"
                        ' stays unchanged.
                        Select Case Kennung
                            Case "076"
                                isw5x10.s_name = isw5x10.s_name.Replace(":", "+SmartStick:")
                            Case "077"
                                isw5x10.s_name = isw5x10.s_name.Replace(":", "+FFL2200:")
                        End Select
                        project.geraeteliste.Remove(seriennummer)
                        project.geraeteliste.Add(isw5x10, seriennummer)
                        isw5x10.erkannt = True
                    Case "078", "079", "07A", "07B", "07C", "07D", "07E", "07F"
                        device.i_treenode = 0
                        Dim isw5x10 As New IndoorStation5x10(device, 11)
                        ' In the blocks that start at an "8" the accessory codes end in "E" and
                        ' "F" rather than "6" and "7". Here "07E" adds SmartStick and "07F" adds
                        ' FFL2200, and the other six codes keep the constructor's name.
                        Select Case Kennung
                            Case "07E"
                                isw5x10.s_name = isw5x10.s_name.Replace(":", "+SmartStick:")
                            Case "07F"
                                isw5x10.s_name = isw5x10.s_name.Replace(":", "+FFL2200:")
                        End Select
                        project.geraeteliste.Remove(seriennummer)
                        project.geraeteliste.Add(isw5x10, seriennummer)
                        isw5x10.erkannt = True
                    Case "080", "081", "082", "083", "084", "085", "086", "087"
                        device.i_treenode = 0
                        Dim isw5x10 As New IndoorStation5x10(device, 7)
                        Select Case Kennung
                            Case "086"
                                isw5x10.s_name = isw5x10.s_name.Replace(":", "+SmartStick:")
                            Case "087"
                                isw5x10.s_name = isw5x10.s_name.Replace(":", "+FFL2200:")
                        End Select
                        project.geraeteliste.Remove(seriennummer)
                        project.geraeteliste.Add(isw5x10, seriennummer)
                        isw5x10.erkannt = True
                    Case "088", "089", "08A", "08B", "08C", "08D", "08E", "08F"
                        device.i_treenode = 0
                        Dim isw5x10 As New IndoorStation5x10(device, 8)
                        Select Case Kennung
                            Case "08E"
                                isw5x10.s_name = isw5x10.s_name.Replace(":", "+SmartStick:")
                            Case "08F"
                                isw5x10.s_name = isw5x10.s_name.Replace(":", "+FFL2200:")
                        End Select
                        project.geraeteliste.Remove(seriennummer)
                        project.geraeteliste.Add(isw5x10, seriennummer)
                        isw5x10.erkannt = True

                    Case "058", "059", "05A", "05B", "05C", "05D", "05E", "05F"
                        device.i_treenode = 0
                        Dim isw5x10 As New IndoorStation5x10(device, 12)
                        Select Case Kennung
                            Case "05E"
                                isw5x10.s_name = isw5x10.s_name.Replace(":", "+SmartStick:")
                            Case "05F"
                                isw5x10.s_name = isw5x10.s_name.Replace(":", "+FFL2200:")
                        End Select
                        project.geraeteliste.Remove(seriennummer)
                        project.geraeteliste.Add(isw5x10, seriennummer)
                        isw5x10.erkannt = True
                    Case "C70", "C71", "C72", "C73", "C74", "C75", "C76", "C77"
                        device.i_treenode = 0
                        Dim isw5x10 As New IndoorStation5x10(device, 13)
                        Select Case Kennung
                            Case "C76"
                                isw5x10.s_name = isw5x10.s_name.Replace(":", "+SmartStick:")
                            Case "C77"
                                isw5x10.s_name = isw5x10.s_name.Replace(":", "+FFL2200:")
                        End Select
                        project.geraeteliste.Remove(seriennummer)
                        project.geraeteliste.Add(isw5x10, seriennummer)
                        isw5x10.erkannt = True

                    Case "C90", "C91", "C92", "C93", "C94", "C95", "C96", "C97"
                        device.i_treenode = 0
                        Dim isw5x10 As New IndoorStation5x10(device, 14)
                        Select Case Kennung
                            Case "C96"
                                isw5x10.s_name = isw5x10.s_name.Replace(":", "+SmartStick:")
                            Case "C97"
                                isw5x10.s_name = isw5x10.s_name.Replace(":", "+FFL2200:")
                        End Select
                        project.geraeteliste.Remove(seriennummer)
                        project.geraeteliste.Add(isw5x10, seriennummer)
                        isw5x10.erkannt = True

                    ' This C80 block gets variant 15, while the C90 block above gets 14, so the
                    ' variant does not rise with the code. In art "2", the code "C80" builds a
                    ' Dcs263111Device instead.
                    Case "C80", "C81", "C82", "C83", "C84", "C85", "C86", "C87"
                        device.i_treenode = 0
                        Dim isw5x10 As New IndoorStation5x10(device, 15)
                        Select Case Kennung
                            Case "C86"
                                isw5x10.s_name = isw5x10.s_name.Replace(":", "+SmartStick:")
                            Case "C87"
                                isw5x10.s_name = isw5x10.s_name.Replace(":", "+FFL2200:")
                        End Select
                        project.geraeteliste.Remove(seriennummer)
                        project.geraeteliste.Add(isw5x10, seriennummer)
                        isw5x10.erkannt = True

                End Select

            Case "2"    '2xx Nebenstellen, Sensoren, Durchgangsmodule, Lautsprecher ...
                Select Case Kennung
                    ' Art "2" reuses codes from art "1" for different models; here "280" is a
                    ' PakDevice, not a Tc40Device.
                    Case "280" 'PAK
                        ' Codes "280" and "270" both pass 3 and differ only in the name set for
                        ' "270". Code "400" below passes 2.
                        Dim pak As New PakDevice(device, 3)
                        project.geraeteliste.Remove(seriennummer)
                        project.geraeteliste.Add(pak, seriennummer)
                        pak.erkannt = True
                    Case "270" 'PAK
                        Dim pak As New PakDevice(device, 3)
                        ' Overrides the constructor's name with the fixed VPAK text plus ":", so
                        ' both PAK codes build the same model but show different names.
                        pak.s_name = Avc12Code & ":"
                        project.geraeteliste.Remove(seriennummer)
                        project.geraeteliste.Add(pak, seriennummer)
                        pak.erkannt = True
                    Case "400" ' VPAK1
                        Dim pak As New PakDevice(device, 2)
                        project.geraeteliste.Remove(seriennummer)
                        project.geraeteliste.Add(pak, seriennummer)
                        pak.erkannt = True

                    Case "420" 'PDS
                        ' Below firmware 2624 the branch exits before Remove. The device is not
                        ' added, and any earlier entry for this serial number stays in the list.
                        If device.fw_version < 2624 Then Exit Select
                        ' The PDS entry passes 0 and then replaces the constructor's name with
                        ' "PxS:". The VPDS branch below edits the name it gets instead of
                        ' replacing it.
                        Dim pds As New PdsDevice(device, 0)
                        ' The name is replaced wholesale, so PDS and VPDS entries both start with
                        ' "PxS".
                        pds.s_name = "PxS:"
                        project.geraeteliste.Remove(seriennummer)
                        project.geraeteliste.Add(pds, seriennummer)
                        pds.erkannt = True

                    Case "430" 'VPDS
                        ' Below firmware 2656 nothing is added and any earlier entry stays.
                        If device.fw_version < 2656 Then Exit Select
                        ' VpdsDevice takes no number argument, unlike PdsDevice. The name fix-up
                        ' that follows depends on the constructor putting "PDS" into s_name, and a
                        ' name without it is kept as is.
                        Dim vpds As New VpdsDevice(device)
                        ' String.Replace is case-sensitive even under Option Compare Text. Only
                        ' the exact text "PDS" is replaced, at every occurrence.
                        vpds.s_name = vpds.s_name.Replace(PdsCode, "PxS")
                        project.geraeteliste.Remove(seriennummer)
                        project.geraeteliste.Add(vpds, seriennummer)
                        vpds.erkannt = True

                        '==== ASX13001 ==========================================================================
                    Case "501", "502", "503", "504", "505", "506" '- Front 1 - 4, ,
                        ' The code's tail is the front number: "503" becomes 3. Codes run "501" to
                        ' "506", so the value is 1 to 6.
                        Dim ASX1300x As New Asx1300Device(device, CInt(Kennung.Substring(2)))
                        project.geraeteliste.Remove(seriennummer)
                        project.geraeteliste.Add(ASX1300x, seriennummer)
                        ASX1300x.erkannt = True
                        '==== ASI11010 ==========================================================================
                    Case "C00", "C01", "C02", "C03", "C04", "C05", "C06" '- Front 1 - 7, 1 x ASI11000 6 x ASI11010
                        ' The last digit is the number of fronts: "C04" gives 4 child modules
                        ' numbered 1 to 4. "C00" leaves the loop body unrun, so there are no
                        ' children and sides = 0.
                        Dim Front As Short = CInt(Kennung.Substring(2))
                        ' Each tcke3 child gets this Tcu3Device as its first argument and its
                        ' front index as the second. Children are added to childs in index order,
                        ' so the first one added is front 1. For "C03" the children are tcke3(…,
                        ' 1), (…, 2) and (…, 3).
                        Dim ASI11000 As New Tcu3Device(device, True, False)
                        Dim I As Short
                        For I = 1 To Front
                            Dim ASI11010 As New tcke3(ASI11000, I)
                            ASI11000.childs.Add(ASI11010)
                        Next
                        ' sides always equals the number of child modules just added.
                        ASI11000.o_stoarage.sides = Front
                        project.geraeteliste.Remove(seriennummer)
                        project.geraeteliste.Add(ASI11000, seriennummer)
                        ASI11000.erkannt = True

                    Case "C20", "C21", "C22", "C23", "C24", "C25", "C26" '- Front 8 - 14, 2. ASI11000 und 6 x ASI11010
                        ' Same counting as the C0x block: "C23" gives 3 children and sides = 3.
                        Dim Front As Short = CInt(Kennung.Substring(2))
                        ' Tcu4Device takes a single flag where Tcu3Device takes two. Its children
                        ' are built the same way, with tcu4 as their parent, so "C20" gives none
                        ' and "C26" gives six.
                        Dim tcu4 As New Tcu4Device(device, True)
                        Dim I As Short
                        For I = 1 To Front
                            Dim ASI11010 As New tcke3(tcu4, I)
                            tcu4.childs.Add(ASI11010)
                        Next
                        tcu4.o_stoarage.sides = Front
                        project.geraeteliste.Remove(seriennummer)
                        project.geraeteliste.Add(tcu4, seriennummer)
                        tcu4.erkannt = True
                    Case "C09"   ' TKU04U
                        ' Codes "C09" and "D09" both build a Tcu3Device with no child modules and
                        ' sides set to 0. They differ only in the third constructor flag, False
                        ' here and True for "D09".
                        Dim ASI11000 As New Tcu3Device(device, True, False)
                        ASI11000.o_stoarage.sides = 0
                        project.geraeteliste.Remove(seriennummer)
                        project.geraeteliste.Add(ASI11000, seriennummer)
                        ASI11000.erkannt = True
                        '== CSchloss ================================================
                    Case "C80"
                        ' In art "1" the code "C80" builds an IndoorStation5x10, so this
                        ' Dcs263111Device is chosen only together with art "2".
                        Dim cschloss As New Dcs263111Device(device)
                        project.geraeteliste.Remove(seriennummer)
                        project.geraeteliste.Add(cschloss, seriennummer)
                        cschloss.erkannt = True
                    Case "D09"
                        Dim ASI11000 As New Tcu3Device(device, True, True)  ' True eingesetzt um die Meldung zu vermeiden
                        ASI11000.o_stoarage.sides = 0
                        project.geraeteliste.Remove(seriennummer)
                        project.geraeteliste.Add(ASI11000, seriennummer)
                        ASI11000.erkannt = True
                        'Expander TCKE3
                    Case "D00", "D01", "D02", "D03" 'AMI11000-1 .. 4'   Master
                        ' The module number is the third character plus one: "D02" gives 3, so
                        ' "D00" to "D03" map to 1 to 4. The last argument is 0 here and 1 for the
                        ' "D1x" codes.
                        Dim TCKE3 As New KeyButtonModule1090x(device, CShort(Kennung.Substring(2, 1)) + 1, 0)
                        project.geraeteliste.Remove(seriennummer)
                        project.geraeteliste.Add(TCKE3, seriennummer)
                        TCKE3.erkannt = True

                    Case "D10", "D11", "D12", "D13" 'AMI11000-1 .. 4'
                        ' Here "D13" takes the character "3", adds one to get module 4 and passes
                        ' 1 as the last argument. "D03" gives the same module number with 0.
                        Dim TCKE3 As New KeyButtonModule1090x(device, CShort(Kennung.Substring(2, 1)) + 1, 1)
                        project.geraeteliste.Remove(seriennummer)
                        project.geraeteliste.Add(TCKE3, seriennummer)
                        TCKE3.erkannt = True
                        '' AMI11100 
                    Case "D07" 'DIT V2.0
                        ' Codes "D07" and "D0A" sit between the key-module codes but build
                        ' unrelated models. Only "D00" to "D03" and "D10" to "D13" use the digit
                        ' arithmetic.
                        Dim dit As New Ami11603Device(device)
                        project.geraeteliste.Remove(seriennummer)
                        project.geraeteliste.Add(dit, seriennummer)
                        dit.erkannt = True
                        '' AMI11110 
                    Case "D0A"
                        Dim AMI11110 As New Ami11110Device(device)
                        project.geraeteliste.Remove(seriennummer)
                        project.geraeteliste.Add(AMI11110, seriennummer)
                        AMI11110.erkannt = True
                        '== Audio ============================================================
                    Case "480" 'AS-Main
                        ' Codes "480" and "4C0" both build BelsavexAsDevice and differ in the
                        ' literal name and the trailing 1 or 2. This is the same 1/2 split that
                        ' the art "1" codes "410" and "420" pass to BelsavexIsDevice.
                        Dim AS_Main As New BelsavexAsDevice(device, "TKM AS", 1)
                        project.geraeteliste.Remove(seriennummer)
                        project.geraeteliste.Add(AS_Main, seriennummer)
                        AS_Main.erkannt = True
                    Case "4A0" 'TKMas01
                        Dim AS_Main As New TkasiDevice(device, "TKM Etagenstation Audio")
                        project.geraeteliste.Remove(seriennummer)
                        project.geraeteliste.Add(AS_Main, seriennummer)
                        AS_Main.erkannt = True
                    Case "4C0" 'TKMas01
                        Dim AS_Main As New BelsavexAsDevice(device, "TKM ASV", 2)
                        project.geraeteliste.Remove(seriennummer)
                        project.geraeteliste.Add(AS_Main, seriennummer)
                        AS_Main.erkannt = True


                        '== PUK =============================================================================
                    Case "4E0" 'PUK
                        Dim PUK As New PukDevice(device)
                        project.geraeteliste.Remove(seriennummer)
                        ' The name is set between Remove and Add. Only the object stored in the
                        ' list carries it, so the order of these lines is free.
                        PUK.s_name = PukDspCode & ":"
                        project.geraeteliste.Add(PUK, seriennummer)
                        PUK.erkannt = True
                        '== DLP Audiocodes DLP =============================================================================
                    Case "101", "102", "103", "104" 'Wave-Dlp Audiocode
                        ' Below firmware 772 nothing is added and any earlier entry stays.
                        If device.fw_version < 772 Then Exit Select
                        ' The port is zero-based: "101" gives 0 and "104" gives 3.
                        Dim Port As Byte = CInt(Kennung.Substring(2, 1)) - 1
                        ' All four codes build Ami1010Device and differ only in the port. The
                        ' firmware check above applies to each of them.
                        Dim DCS263010Port As New Ami1010Device(device, Port)
                        project.geraeteliste.Remove(seriennummer)
                        project.geraeteliste.Add(DCS263010Port, seriennummer)
                        DCS263010Port.erkannt = True
                        '== CE-manager =============================================================================
                    Case "C40"
                        ' All nine IrisDevice codes in this group take their name as the second
                        ' argument. The name is the only thing that differs between them.
                        Dim cae1001 As New IrisDevice(device, Cae1001Code)
                        project.geraeteliste.Remove(seriennummer)
                        project.geraeteliste.Add(cae1001, seriennummer)
                        cae1001.erkannt = True
                    Case "C41"
                        Dim cae1002 As New IrisDevice(device, Cae1002Code)
                        project.geraeteliste.Remove(seriennummer)
                        project.geraeteliste.Add(cae1002, seriennummer)
                        cae1002.erkannt = True
                    Case "C42"
                        Dim cae1003 As New IrisDevice(device, Cae1003Code)
                        project.geraeteliste.Remove(seriennummer)
                        project.geraeteliste.Add(cae1003, seriennummer)
                        cae1003.erkannt = True
                        '== CAE-manager ============================================================
                    Case "C50"  ' Iris 1
                        Dim cae As New IrisDevice(device, Cae2001Code)   '= CAE-manager
                        project.geraeteliste.Remove(seriennummer)
                        project.geraeteliste.Add(cae, seriennummer)
                        cae.erkannt = True
                    Case "C51"  ' Iris 2
                        Dim cae As New IrisDevice(device, Cae2002Code)   '= CAE-manager
                        project.geraeteliste.Remove(seriennummer)
                        project.geraeteliste.Add(cae, seriennummer)
                        cae.erkannt = True
                    Case "C52"  ' Iris 3
                        Dim cae As New IrisDevice(device, Cae2003Code)   '= CAE-manager
                        project.geraeteliste.Remove(seriennummer)
                        project.geraeteliste.Add(cae, seriennummer)
                        cae.erkannt = True
                    ' Codes "C60" to "C62" build the same models with the same names as "C50" to
                    ' "C52". The two series cannot be told apart once they are in the list.
                    Case "C60"  ' Iris 1.1
                        Dim cae As New IrisDevice(device, Cae2001Code)   '= CAE-manager
                        project.geraeteliste.Remove(seriennummer)
                        project.geraeteliste.Add(cae, seriennummer)
                        cae.erkannt = True
                    Case "C61"  ' Iris 2.1
                        Dim cae As New IrisDevice(device, Cae2002Code)   '= CAE-manager
                        project.geraeteliste.Remove(seriennummer)
                        project.geraeteliste.Add(cae, seriennummer)
                        cae.erkannt = True
                    Case "C62"  ' Iris 3.1
                        Dim cae As New IrisDevice(device, Cae2003Code)   '= CAE-manager
                        project.geraeteliste.Remove(seriennummer)
                        project.geraeteliste.Add(cae, seriennummer)
                        cae.erkannt = True
                        '== ADX5 ISP1520 ================================================================
                    Case "600"  'ADX5
                        ' In art "6" the code "600" builds a Fis1100Device, so this Adx5Device is
                        ' tied to art "2".
                        Dim adx5 As New Adx5Device(device)
                        project.geraeteliste.Remove(seriennummer)
                        project.geraeteliste.Add(adx5, seriennummer)
                        adx5.erkannt = True
                        '== Dlp Audiocode / W2 / W2N ==================================================================
                    Case "D19", "D22", "D23", "D30"
                        ' Maps the four codes to ports 0 to 3 in the order listed. The initial 0
                        ' is only kept if Kennung is none of the four, which the outer Case rules
                        ' out.
                        Dim i_port As Integer = 0
                        Select Case Kennung
                            Case "D19"
                                i_port = 0
                            Case "D22"
                                i_port = 1
                            Case "D23"
                                i_port = 2
                            Case "D30"
                                i_port = 3
                        End Select
                        ' W2Device receives the port as an Integer, while the "101" to "104"
                        ' branch above passes a Byte port to Ami1010Device.
                        Dim w2 As New W2Device(device, i_port)
                        project.geraeteliste.Remove(seriennummer)
                        project.geraeteliste.Add(w2, seriennummer)
                        w2.erkannt = True

                End Select
            Case "3"    '3xx Nebenstellen, Sensoren,, Lautsprecher ...
                Select Case Kennung
                    Case "F00"
                        ' The first constructor argument is Nothing here, unlike every other
                        ' model, which takes device first.
                        Dim pet As New Pet04Device(Nothing, device)
                        project.geraeteliste.Remove(seriennummer)
                        project.geraeteliste.Add(pet, seriennummer)
                        pet.erkannt = True
                End Select
            Case "4"    '4xx CSchloss, Durchgangsmodule ...
                Select Case Kennung
                    Case "008" 'BVS30
                        ' The three BVS-type codes build the same model with the same &HFFF
                        ' argument. They differ only in the name set after the object is already
                        ' in the list.
                        Dim BVS30 As New Bvs30Device(device, &HFFF)
                        project.geraeteliste.Remove(seriennummer)
                        project.geraeteliste.Add(BVS30, seriennummer)
                        BVS30.erkannt = True
                        BVS30.s_name = "BVS30:"
                    Case "010" 'NBV3210
                        Dim BVS30 As New Bvs30Device(device, &HFFF)
                        project.geraeteliste.Remove(seriennummer)
                        project.geraeteliste.Add(BVS30, seriennummer)
                        BVS30.erkannt = True
                        BVS30.s_name = "NBV3210:"
                    Case "009" 'VBVS30
                        Dim BVS30 As New Bvs30Device(device, &HFFF)
                        project.geraeteliste.Remove(seriennummer)
                        project.geraeteliste.Add(BVS30, seriennummer)
                        BVS30.erkannt = True
                        BVS30.s_name = "VBVS30:"
                    Case "D2D" 'NBV2600
                        ' "D2D" is the only code in art "4" with a letter. It builds Nbv2600Device
                        ' with the same &HFFF argument as the BVS codes and keeps the
                        ' constructor's name without an override.
                        Dim NBV2600 As New Nbv2600Device(device, &HFFF)
                        project.geraeteliste.Remove(seriennummer)
                        project.geraeteliste.Add(NBV2600, seriennummer)
                        NBV2600.erkannt = True
                    Case "000" 'PSG/VBVS05
                        device.i_treenode = 3
                        Dim PSG_VBVS05 As New dummy(device, PsgVbvs05Code & ":")
                        project.geraeteliste.Remove(seriennummer)
                        project.geraeteliste.Add(PSG_VBVS05, seriennummer)
                        PSG_VBVS05.erkannt = True
                End Select
            Case "5"    '==== VTC  TCR50  ComBox ====================================
                Select Case Kennung
                    Case "102", "103"
                        ' Art "5" has three codes. "102" and "103" build the same Fil1101Device
                        ' and pass nothing that tells them apart, and "104" builds a TklwDevice.
                        Dim FIL1101 As New Fil1101Device(device)
                        project.geraeteliste.Remove(seriennummer)
                        project.geraeteliste.Add(FIL1101, seriennummer)
                        FIL1101.erkannt = True
                    Case "104"
                        Dim tklw As New TklwDevice(device)
                        project.geraeteliste.Remove(seriennummer)
                        project.geraeteliste.Add(tklw, seriennummer)
                        tklw.erkannt = True
                End Select
            Case "6"    '6xx Controller ...
                Select Case Kennung 'FB_005?
                    Case "000" 'VTCUM4   FVU1210
                        Dim FVU1210 As New VswDevice(device, Fvu1210Code)
                        project.geraeteliste.Remove(seriennummer)
                        project.geraeteliste.Add(FVU1210, seriennummer)
                        FVU1210.erkannt = True
                    Case "880" 'TVTCUM4
                        Dim FVU1401 As New Fvu1401Device(device)
                        project.geraeteliste.Remove(seriennummer)
                        project.geraeteliste.Add(FVU1401, seriennummer)
                        FVU1401.erkannt = True
                    Case "881" 'TVDUM4 unterer
                        device.i_treenode = 2
                        Dim dummy As New dummy(device, _FVU1401_Slave & ":")
                        project.geraeteliste.Remove(seriennummer)
                        project.geraeteliste.Add(dummy, seriennummer)
                        dummy.erkannt = True
                    Case "008" 'TVTCUM4   FBC2000
                        Dim fbc As New Fbc2000Device(device)
                        project.geraeteliste.Remove(seriennummer)
                        project.geraeteliste.Add(fbc, seriennummer)
                        fbc.erkannt = True
                    Case "600"
                        Dim fis1100 As New Fis1100Device(device)
                        project.geraeteliste.Remove(seriennummer)
                        project.geraeteliste.Add(fis1100, seriennummer)
                        fis1100.erkannt = True
                    Case "801"
                        Dim TKVU4REG As New VswDevice(device, "TKVU4REG")
                        project.geraeteliste.Remove(seriennummer)
                        project.geraeteliste.Add(TKVU4REG, seriennummer)
                        TKVU4REG.erkannt = True
                    Case "300"
                        Dim bre2_sg As String = Bre2SgCode
                        ' With settings version 2, another name is used for the same model.
                        If My.Settings.version = 2 Then bre2_sg = "TKBRE1REG"
                        Dim bre2 As New BreDevice(device, bre2_sg)
                        project.geraeteliste.Remove(seriennummer)
                        project.geraeteliste.Add(bre2, seriennummer)
                        bre2.erkannt = True
                    Case "400"
                        Dim bre2_eb As String = Bre2EbCode
                        If My.Settings.version = 2 Then bre2_eb = "TKBRE1U"
                        Dim bre2 As New BreDevice(device, bre2_eb)
                        project.geraeteliste.Remove(seriennummer)
                        project.geraeteliste.Add(bre2, seriennummer)
                        bre2.erkannt = True
                    Case "500"
                        Dim tre2_name As String = Tre2Code
                        ' With settings version 2, codes "500" and "510" both get the name
                        ' "TKTR24U". They are then only distinguishable by the object's other
                        ' data.
                        If My.Settings.version = 2 Then tre2_name = "TKTR24U"
                        Dim tre2 As New Tre2Device(device, tre2_name)
                        project.geraeteliste.Remove(seriennummer)
                        project.geraeteliste.Add(tre2, seriennummer)
                        tre2.erkannt = True
                    Case "510"
                        Dim toer2_eb As String = _TOER2_EB
                        If My.Settings.version = 2 Then toer2_eb = "TKTR24U"
                        Dim toer2 As New Tre2Device(device, toer2_eb)
                        project.geraeteliste.Remove(seriennummer)
                        project.geraeteliste.Add(toer2, seriennummer)
                        toer2.erkannt = True
                    Case "520"
                        ' "520" is the only Tre2Device code in this group whose name does not
                        ' change with the settings version.
                        Dim ffl1000 As New Tre2Device(device, Ffl1000Code)
                        project.geraeteliste.Remove(seriennummer)
                        project.geraeteliste.Add(ffl1000, seriennummer)
                        ffl1000.erkannt = True
                    Case "540"
                        Dim faa1250 As New Faa1250Device(device)
                        project.geraeteliste.Remove(seriennummer)
                        project.geraeteliste.Add(faa1250, seriennummer)
                        faa1250.erkannt = True

                    Case "700"
                        Dim FBA4100 As New Fba4100Device(device)
                        project.geraeteliste.Remove(seriennummer)
                        project.geraeteliste.Add(FBA4100, seriennummer)
                        FBA4100.erkannt = True
                    Case "530"
                        Dim faa1200 As String = Faa1200Code
                        ' Under settings version 2, "530" is the only Tre2Device code named
                        ' "TKTR24REG", while "500" and "510" share "TKTR24U".
                        If My.Settings.version = 2 Then faa1200 = "TKTR24REG"
                        Dim faa1200_tre2 As New Tre2Device(device, faa1200)
                        project.geraeteliste.Remove(seriennummer)
                        project.geraeteliste.Add(faa1200_tre2, seriennummer)
                        faa1200_tre2.erkannt = True
                    Case "C00" 'Auto?
                        ' "C00" maps to four different models depending on art. It gives a
                        ' VmxDevice in art "0", a Tcu3Device with no children in art "2", this
                        ' Fvm1000Device in art "6" and a Tcp3Device in art "A".
                        Dim fvm1000 As New Fvm1000Device(device)
                        project.geraeteliste.Remove(seriennummer)
                        project.geraeteliste.Add(fvm1000, seriennummer)
                        fvm1000.erkannt = True
                    Case "280" 'FBS1105
                        ' "280" is reused as well. It gives a Tc40Device in art "1", a PakDevice
                        ' in art "2", this Fbs1105Device in art "6" and a CsPesDevice in art "B".
                        Dim fbs1105 As New Fbs1105Device(device)
                        project.geraeteliste.Remove(seriennummer)
                        project.geraeteliste.Add(fbs1105, seriennummer)
                        fbs1105.erkannt = True
                    Case "D06" 'AMI11400
                        Dim AMI11400 As New Ami11400Device(device)
                        project.geraeteliste.Remove(seriennummer)
                        project.geraeteliste.Add(AMI11400, seriennummer)
                        AMI11400.erkannt = True
                    Case "A00"
                        device.i_treenode = 2
                        Dim dummy As New dummy(device, Fbc3000Code & ":")
                        project.geraeteliste.Remove(seriennummer)
                        project.geraeteliste.Add(dummy, seriennummer)
                        dummy.erkannt = True
                    Case "A01" 'TKUE1200
                        device.i_treenode = 2
                        Dim dummy As New dummy(device, Fbc3010Code & ":")
                        project.geraeteliste.Remove(seriennummer)
                        project.geraeteliste.Add(dummy, seriennummer)
                        dummy.erkannt = True
                    Case "D08" 'PUD700
                        ' "D08" sets tree node 2 like the dummy entries but builds a full
                        ' Ami10410Device. The art "9" code "804", marked with the same PUD700
                        ' remark, builds only a dummy.
                        device.i_treenode = 2
                        Dim PUD700 As New Ami10410Device(device)
                        project.geraeteliste.Remove(seriennummer)
                        project.geraeteliste.Add(PUD700, seriennummer)
                        PUD700.erkannt = True
                    Case "681" 'VSW05
                        Dim VSW05 As New Vsw05Device(device)
                        project.geraeteliste.Remove(seriennummer)
                        project.geraeteliste.Add(VSW05, seriennummer)
                        VSW05.erkannt = True
                    Case "900" 'HBA30
                        ' Codes "900" and "901" build the same Hba30Device and differ only in the
                        ' second argument, 0 or 1.
                        Dim HBA30 As New Hba30Device(device, 0)
                        project.geraeteliste.Remove(seriennummer)
                        project.geraeteliste.Add(HBA30, seriennummer)
                        HBA30.erkannt = True
                    Case "901" 'BLM30
                        Dim BLM30 As New Hba30Device(device, 1)
                        project.geraeteliste.Remove(seriennummer)
                        project.geraeteliste.Add(BLM30, seriennummer)
                        BLM30.erkannt = True
                End Select
            Case "7"    '7xx Feuerwehrmodule ...
                Select Case Kennung 'FB_005?
                    Case "100" 'FBI30  FBI4200/0600
                        device.i_treenode = 2
                        Dim dummy As New dummy(device, Fbi4200Code & ":")
                        project.geraeteliste.Remove(seriennummer)
                        project.geraeteliste.Add(dummy, seriennummer)
                        dummy.erkannt = True
                    Case "000" 'FBI6100
                        device.i_treenode = 2
                        Dim dummy As New dummy(device, Fbi6100Code & ":")
                        project.geraeteliste.Remove(seriennummer)
                        project.geraeteliste.Add(dummy, seriennummer)
                        dummy.erkannt = True
                    Case "010" 'FBI6100
                        device.i_treenode = 2
                        ' Code "010" gives the FBI6101 text, not the FBI6100 text used by "000",
                        ' despite the trailing remark on this Case.
                        Dim dummy As New dummy(device, Fbi6101Code & ":")
                        project.geraeteliste.Remove(seriennummer)
                        project.geraeteliste.Add(dummy, seriennummer)
                        dummy.erkannt = True
                    Case "001" 'FBI4410
                        device.i_treenode = 2
                        Dim dummy As New dummy(device, Fbi4410Code & ":")
                        project.geraeteliste.Remove(seriennummer)
                        project.geraeteliste.Add(dummy, seriennummer)
                        dummy.erkannt = True
                    Case "020" 'FBI6110
                        device.i_treenode = 2
                        Dim dummy As New dummy(device, Fbi6110Code & ":")
                        project.geraeteliste.Remove(seriennummer)
                        project.geraeteliste.Add(dummy, seriennummer)
                        dummy.erkannt = True
                    Case "030" 'FBI6119
                        device.i_treenode = 2
                        ' The FBI6119 codes pass numbers that do not follow their hex order: "038"
                        ' gives 3, "03C" gives 2, "03A" gives 7. Copy the pairs as listed, not by
                        ' pattern.
                        Dim FBI6119_1 As New Fbi6119Device(device, 1)
                        project.geraeteliste.Remove(seriennummer)
                        project.geraeteliste.Add(FBI6119_1, seriennummer)
                        FBI6119_1.erkannt = True
                    Case "03A" 'FBI6119
                        device.i_treenode = 2
                        ' The full FBI6119 mapping is "030" to 1, "03C" to 2, "038" to 3, "03D" to
                        ' 4, "03E" to 5, "03F" to 6, "03A" to 7 and "03B" to 8. No "039" or "031"
                        ' to "037" case exists here, so those codes leave the list unchanged.
                        Dim FBI6119_7 As New Fbi6119Device(device, 7)
                        project.geraeteliste.Remove(seriennummer)
                        project.geraeteliste.Add(FBI6119_7, seriennummer)
                        FBI6119_7.erkannt = True
                    Case "03B" 'FBI6119
                        device.i_treenode = 2
                        Dim FBI6119_8 As New Fbi6119Device(device, 8)
                        project.geraeteliste.Remove(seriennummer)
                        project.geraeteliste.Add(FBI6119_8, seriennummer)
                        FBI6119_8.erkannt = True
                    Case "038" 'FBI6119
                        device.i_treenode = 2
                        Dim FBI6119_3 As New Fbi6119Device(device, 3)
                        project.geraeteliste.Remove(seriennummer)
                        project.geraeteliste.Add(FBI6119_3, seriennummer)
                        FBI6119_3.erkannt = True
                    Case "03C" 'FBI6119
                        device.i_treenode = 2
                        Dim FBI6119_2 As New Fbi6119Device(device, 2)
                        project.geraeteliste.Remove(seriennummer)
                        project.geraeteliste.Add(FBI6119_2, seriennummer)
                        FBI6119_2.erkannt = True
                    Case "03D" 'FBI6119
                        device.i_treenode = 2
                        Dim FBI6119_4 As New Fbi6119Device(device, 4)
                        project.geraeteliste.Remove(seriennummer)
                        project.geraeteliste.Add(FBI6119_4, seriennummer)
                        FBI6119_4.erkannt = True

                    Case "03E" 'FBI6119
                        device.i_treenode = 2
                        Dim FBI6119_5 As New Fbi6119Device(device, 5)
                        project.geraeteliste.Remove(seriennummer)
                        project.geraeteliste.Add(FBI6119_5, seriennummer)
                        FBI6119_5.erkannt = True
                    Case "03F" 'FBI6119
                        device.i_treenode = 2
                        Dim FBI6119_6 As New Fbi6119Device(device, 6)
                        project.geraeteliste.Remove(seriennummer)
                        project.geraeteliste.Add(FBI6119_6, seriennummer)
                        FBI6119_6.erkannt = True
                    Case "041"
                        device.i_treenode = 2
                        ' Code "041" builds a full Fbi6131Device but still sets tree node 2 first,
                        ' like the dummy entries in this group.
                        Dim FBI6131 As New Fbi6131Device(device)
                        project.geraeteliste.Remove(seriennummer)
                        project.geraeteliste.Add(FBI6131, seriennummer)
                        FBI6131.erkannt = True
                    Case "400" 'FBI4500
                        ' Codes "400", "800" and "880" are the art "7" branches that do not set
                        ' device.i_treenode. Those devices keep the value they arrived with.
                        Dim fbi4500 As New Fbi4500Device(device)
                        project.geraeteliste.Remove(seriennummer)
                        project.geraeteliste.Add(fbi4500, seriennummer)
                        fbi4500.erkannt = True
                    Case "800" 'FBO1100
                        ' "800" and "880" build the same model with the same name. Only the third
                        ' constructor argument, 0 or 1, tells them apart.
                        Dim FBO1100 As New Fbo1100Device(device, 0, 0)
                        ' The name is assigned before Remove and Add. The fixed "TKI12:" equals
                        ' the shared Fbo1100 and Fbo1110 text plus ":", so "800" and "880" end up
                        ' with identical names.
                        FBO1100.s_name = "TKI12:"
                        project.geraeteliste.Remove(seriennummer)
                        project.geraeteliste.Add(FBO1100, seriennummer)
                        FBO1100.erkannt = True
                    Case "880" 'FBO1110
                        Dim FBO1110 As New Fbo1100Device(device, 0, 1)
                        FBO1110.s_name = "TKI12:"
                        project.geraeteliste.Remove(seriennummer)
                        project.geraeteliste.Add(FBO1110, seriennummer)
                        FBO1110.erkannt = True
                End Select
            ' Art "8" has a Case but no inner Select, so every Kennung under it leaves the list
            ' unchanged and the device unrecognised.
            Case "8"    '8xx Video-Sensoren, Video-Lautsprecher ...
            Case "9"    '9xx
                Select Case Kennung
                    Case "001" 'PFSXX
                        device.i_treenode = 2
                        Dim PFSXX As New dummy(device, PfsxxCode & ":")
                        project.geraeteliste.Remove(seriennummer)
                        project.geraeteliste.Add(PFSXX, seriennummer)
                        PFSXX.erkannt = True
                    Case "002" 'PFCXX
                        device.i_treenode = 2
                        Dim PFCXX As New dummy(device, PfcxxCode & ":")
                        project.geraeteliste.Remove(seriennummer)
                        project.geraeteliste.Add(PFCXX, seriennummer)
                        PFCXX.erkannt = True

                    Case "400" 'AFP10000
                        ' This is the only branch that sets tree node 1; the dummies around it use
                        ' 2.
                        device.i_treenode = 1
                        Dim AFP10000 As New Afp10000Device(device)
                        project.geraeteliste.Remove(seriennummer)
                        project.geraeteliste.Add(AFP10000, seriennummer)
                        AFP10000.erkannt = True
                    Case "804" 'PUD700
                        device.i_treenode = 2
                        Dim PUD700 As New dummy(device, Pud700Code & ":")
                        project.geraeteliste.Remove(seriennummer)
                        project.geraeteliste.Add(PUD700, seriennummer)
                        PUD700.erkannt = True
                End Select

            Case "A"    'Axx
                Select Case Kennung 'FB_005?
                    Case "C00" 'Auto?
                        ' Like the art "2" codes "C09" and "D09", this entry is stored with sides
                        ' explicitly 0 and no child modules added.
                        Dim TCP3 As New Tcp3Device(device)
                        TCP3.o_stoarage.sides = 0
                        project.geraeteliste.Remove(seriennummer)
                        project.geraeteliste.Add(TCP3, seriennummer)
                        TCP3.erkannt = True

                End Select
            Case "B"    'Bxx
                Select Case Kennung
                    Case "200" 'cPAKL
                        Dim cpakl As New cpakl(device)
                        project.geraeteliste.Remove(seriennummer)
                        project.geraeteliste.Add(cpakl, seriennummer)
                        cpakl.erkannt = True
                    Case "180"
                        Dim tLeser_M As New tLeser_M(device, 0)
                        project.geraeteliste.Remove(seriennummer)
                        project.geraeteliste.Add(tLeser_M, seriennummer)
                        tLeser_M.erkannt = True
                    Case "100"
                        Dim tLeser_M As New tLeser_M(device, 1)
                        project.geraeteliste.Remove(seriennummer)
                        project.geraeteliste.Add(tLeser_M, seriennummer)
                        tLeser_M.erkannt = True
                    Case "101"
                        ' Firmware 527 and above selects version 3, and anything lower selects
                        ' version 2. Codes "180" and "100" fix versions 0 and 1.
                        Dim version As Integer = 2
                        If device.fw_version >= 527 Then version = 3
                        Dim tLeser_M As New tLeser_M(device, version)
                        project.geraeteliste.Remove(seriennummer)
                        project.geraeteliste.Add(tLeser_M, seriennummer)
                        tLeser_M.erkannt = True
                    Case "280"
                        Dim cs_pes As New CsPesDevice(device)
                        project.geraeteliste.Remove(seriennummer)
                        project.geraeteliste.Add(cs_pes, seriennummer)
                        cs_pes.erkannt = True

                        ' --- AMI11200 ACL12     tLeser-M
                    Case "D04"
                        ' Code "D04" in art "B" builds Ami11200Device. The D-codes of art "2" and
                        ' art "6" build unrelated models, so the art character must be checked
                        ' along with the code.
                        Dim ami11200 As New Ami11200Device(device)
                        project.geraeteliste.Remove(seriennummer)
                        project.geraeteliste.Add(ami11200, seriennummer)
                        ami11200.erkannt = True
                End Select
        End Select
    End Sub



    ''' <summary>
    ''' Returns the last nLen characters. nLen larger than the text is clamped, so Right("AB", 5) is
    ''' "AB", and Right("ABCDE", 2) is "DE". A negative nLen throws ArgumentOutOfRangeException, and
    ''' Nothing throws on .Length.
    ''' </summary>
    Public Function Right(ByVal sText As String, ByVal nLen As Integer) As String
        ' Clamping changes nLen only when it exceeds the length. An nLen of 0 is kept and yields
        ' an empty string at the Substring below.
        If nLen > sText.Length Then
            nLen = sText.Length
        End If
        ' The start index is Length minus nLen. For "ABCDE" and 2 that is 5 - 2 = 3, so the slice
        ' is "DE". After clamping, the start drops below 0 only if nLen was negative.
        Return sText.Substring(sText.Length - nLen)
    End Function 'Right
    ''' <summary>
    ''' Returns the first nLen characters with the same clamping: Left("ABCDE", 2) is "AB" and
    ''' Left("AB", 5) is "AB". A negative nLen throws.
    ''' </summary>
    Public Function Left(ByVal sText As String, ByVal nLen As Integer) As String
        If nLen > sText.Length Then
            nLen = sText.Length
        End If
        ' Substring(0, nLen) copies from the start. With "ABCDE" and 0 it returns an empty string,
        ' and after the clamp above the length never runs past the end.
        Return sText.Substring(0, nLen)
    End Function
    ''' <summary>
    ''' Reads the text left to right, shifting in one digit each step: "1011" gives 11. An empty
    ''' string gives 0. A character that is not a decimal digit throws FormatException.
    ''' </summary>
    Public Function Bin2Dec(ByVal Bin As String) As Integer
        Dim result As Integer
        For i As Integer = 0 To Bin.Length - 1
            ' Digits 2 to 9 also parse and are added as they are: "12" gives (1 << 1) + 2 = 4.
            ' Past 31 characters the shift drops the top bits without an error, so a text of 32
            ' ones gives -1.
            result = (result << 1) + Integer.Parse(Bin.Substring(i, 1))
        Next
        Return result
    End Function
    ''' <summary>
    ''' Builds the binary text from the lowest bit upward. 6 gives "110", and 0 gives an empty
    ''' string, not "0". No leading zeros are added.
    ''' </summary>
    Public Function Dec2Bin(ByVal n As Long) As String
        Dim s As String = ""
        Do Until n = 0
            ' For negative n, Mod returns -1 on odd values and \ truncates toward zero. The loop
            ' still ends, and the sign is dropped: -6 also gives "110".
            If n Mod 2 <> 0 Then
                s = "1" + s
            Else
                s = "0" + s
            End If
            ' The loop halves n with truncation and prepends one bit per step. For 6 it goes 6, 3,
            ' 1, 0, prepending "0", "1" and "1" to give "110".
            n \= 2
        Loop
        ' The result is not padded. Dec2Bin(5) is "101", and bin2hex of that returns "F"c unless
        ' it is padded to "0101" first.
        Return s
    End Function
    ''' <summary>
    ''' Maps one hex digit to four bits, for example "A" to "1010". The digit is upper-cased, so "a"
    ''' matches too. "F" and any character that is not a hex digit fall through to "1111".
    ''' </summary>
    Public Function hex2bin(ByVal l_hex As Char) As String
        ' Matching is on the upper-cased character, so "a" to "f" give the same bits as "A" to
        ' "F". A round trip through bin2hex therefore returns "C"c for an input of "c".
        Select Case Char.ToUpper(l_hex)
            Case "0"
                Return "0000"
            Case "1"
                Return "0001"
            Case "2"
                Return "0010"
            Case "3"
                Return "0011"
            Case "4"
                Return "0100"
            Case "5"
                Return "0101"
            Case "6"
                Return "0110"
            Case "7"
                Return "0111"
            Case "8"
                Return "1000"
            Case "9"
                Return "1001"
            Case "A"
                Return "1010"
            Case "B"
                Return "1011"
            Case "C"
                Return "1100"
            Case "D"
                Return "1101"
            Case "E"
                Return "1110"
            Case Else
                Return "1111"
        End Select
    End Function
    ''' <summary>
    ''' The inverse of hex2bin for exactly four bits, for example "1010" to "A"c. "1111" and every
    ''' other string, including "", "1" or "00000", return "F"c. Pad shorter bit strings to four
    ''' characters first.
    ''' </summary>
    Public Function bin2hex(ByVal l_bin As String) As Char
        ' The input is matched as a whole string, so a bit string with a leading space, such as "
        ' 1010", falls through to "F"c.
        Select Case l_bin
            Case "0000"
                Return "0"c
            Case "0001"
                Return "1"c
            Case "0010"
                Return "2"c
            Case "0011"
                Return "3"c
            Case "0100"
                Return "4"c
            Case "0101"
                Return "5"c
            Case "0110"
                Return "6"c
            Case "0111"
                Return "7"c
            Case "1000"
                Return "8"c
            Case "1001"
                Return "9"c
            Case "1010"
                Return "A"c
            Case "1011"
                Return "B"c
            Case "1100"
                Return "C"c
            Case "1101"
                Return "D"c
            Case "1110"
                Return "E"c
            Case Else
                ' Because Case Else returns "F"c, hex2bin followed by bin2hex gives back the same
                ' digit only for valid hex input. A character such as "G" comes back as "F".
                Return "F"c
        End Select
    End Function
End Module
