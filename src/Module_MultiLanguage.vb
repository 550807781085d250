Option Compare Text

Module Module_MultiLanguage
    ''' <summary>
    ''' Filled from the Culture attribute of the language file by implicit conversion; a non-numeric
    ''' value throws there, before any string is read.
    ''' </summary>
    Public CultureInfo As Integer = 0

    ''' <summary>
    ''' Localized texts, keyed by the id attribute as a string, e.g. "1085".
    ''' </summary>
    Dim mystrings As New Collection
    ''' <summary>
    ''' Maps placeholder tokens such as "_TC40" to device display names; keys must be unique, but
    ''' several keys may share a display name. The dictionary's default comparer is case-sensitive,
    ''' whatever Option Compare says.
    ''' </summary>
    Dim deviceDic As New Dictionary(Of String, String)()

    ''' <summary>
    ''' Must run once, before any set_string call: it picks a language file, reads its texts into
    ''' mystrings, then fills deviceDic. A second call would throw on the first duplicate key in
    ''' deviceDic, because that part is outside the Try.
    ''' </summary>
    Public Sub load_strings()
        Try
            Dim xmlDoc As New Xml.XmlDocument
            ' A user-supplied strings.xml takes precedence over the lang setting; any lang code
            ' not listed falls back to en.xml.
            If My.Settings.languser Then
                xmlDoc.Load(Application.StartupPath & "\Sprachen\strings.xml")
            Else
                Select Case My.Settings.lang
                    Case "de"
                        xmlDoc.Load(Application.StartupPath & "\Sprachen\de.xml")
                    Case "it"
                        xmlDoc.Load(Application.StartupPath & "\Sprachen\it.xml")
                    Case "nl"
                        xmlDoc.Load(Application.StartupPath & "\Sprachen\nl.xml")
                    Case "fr"
                        xmlDoc.Load(Application.StartupPath & "\Sprachen\fr.xml")
                    Case "sk"
                        xmlDoc.Load(Application.StartupPath & "\Sprachen\sk.xml")
                    Case Else
                        xmlDoc.Load(Application.StartupPath & "\Sprachen\en.xml")
                End Select
            End If
            ' The indexer returns the root element named Textdata; if the root has another name it
            ' yields Nothing and the call throws, so no texts load.
            CultureInfo = xmlDoc("Textdata").GetAttribute("Culture")

            Dim nodeL As Xml.XmlNodeList
            nodeL = xmlDoc.SelectNodes("/Textdata/Text")
            For Each node As Xml.XmlNode In nodeL
                ' A node without an id attribute, or with an id already added, throws here; texts
                ' added before that point stay loaded and the rest are skipped.
                Dim id As String = node.Attributes.GetNamedItem("id").Value
                Dim Text As String = node.InnerText
                mystrings.Add(Text, id)
            Next

        Catch ex As Exception
            ' Errors are only written to the console, so with a missing or broken file, set_string
            ' falls back to the default text passed by each caller.
            Console.Write(ex.ToString)

        End Try

        ' The first token resolves to the CompanyName from the assembly's own information rather
        ' than to a fixed string.
        deviceDic.Add("_OBDAVIO", My.Application.Info.CompanyName)
        deviceDic.Add("_pak", "PAK")
        deviceDic.Add("_VPAK", "AVC11, VPAK")
        deviceDic.Add("_ASI11000", "TCU3")
        deviceDic.Add("_ASI11010", "ASI11010")
        deviceDic.Add("_ASI21000", "Expander TCKE3")
        deviceDic.Add("_AMI11100", "AMI11100")
        deviceDic.Add("_AMI11110", "AMI11110")
        deviceDic.Add("_PDS", "PDS")
        deviceDic.Add("_PES", "PES")
        deviceDic.Add("_PUK", "PUK")
        deviceDic.Add("_PUK_DSP", "PUK-DSP")
        deviceDic.Add("_TCU2", "TCU2")
        deviceDic.Add("_AVD_VPDS", "VPDC")
        deviceDic.Add("_AVE_VPES", "VPEC")
        deviceDic.Add("_AVU_VPUK", "VPUC,VPUK")
        deviceDic.Add("_AD1", "AD1")
        deviceDic.Add("_AD2", "AD2")
        deviceDic.Add("_AD3", "DIT V2.0")
        deviceDic.Add("_AMI11603", "AMI11603")
        ' The 109xx and 109x1x key series map to the same four names; only the keys need to
        ' differ.
        deviceDic.Add("_AMI10901", "1 Taster Tastenmodul")
        deviceDic.Add("_AMI10902", "2 Taster Tastenmodul")
        deviceDic.Add("_AMI10903", "3 Taster Tastenmodul")
        deviceDic.Add("_AMI10904", "4 Taster Tastenmodul")
        deviceDic.Add("_AMI10911", "1 Taster Tastenmodul")
        deviceDic.Add("_AMI10912", "2 Taster Tastenmodul")
        deviceDic.Add("_AMI10913", "3 Taster Tastenmodul")
        deviceDic.Add("_AMI10914", "4 Taster Tastenmodul")
        deviceDic.Add("_AMI10100", "ADIT 100")
        deviceDic.Add("_AMI10102", "ADIT 200")
        deviceDic.Add("_AMI10105", "ADIT 1000")
        deviceDic.Add("_FDE", "AFP10000")
        deviceDic.Add("_IMM1000", "TCH30")
        deviceDic.Add("_IMM1100", "TCHE30")
        deviceDic.Add("_IMM1110", "TCHEE30")
        deviceDic.Add("_IMM1300", "VTCH30")
        deviceDic.Add("_IMM1310", "VTCHE30")
        deviceDic.Add("_IMM1500", "IMM1500")
        deviceDic.Add("_ISW4100", "TC31")
        deviceDic.Add("_IMM2100", "TCE31")
        deviceDic.Add("_IMM2110", "TCEE31")
        deviceDic.Add("_IMM2300", "VTC31")
        deviceDic.Add("_IMM2310", "VTCE31")
        deviceDic.Add("_IMM2500", "IMM2500")
        deviceDic.Add("_ISH1030", "TTS25")
        deviceDic.Add("_ISH3030", "TCH50")
        deviceDic.Add("_ISH3022", "ISH3022")
        deviceDic.Add("_ISH3130", "TCH50P")
        deviceDic.Add("_ISH3230", "TCH50 GFA")
        deviceDic.Add("_ISW3030", "TC50")
        deviceDic.Add("_ISW3130", "TC50P")
        deviceDic.Add("_ISW3230", "TC50 GFA")
        deviceDic.Add("_ISW3330", "TC50 BW")
        deviceDic.Add("_IVH3222", "VTCH50")
        deviceDic.Add("_IVW2210", "ecoos")
        deviceDic.Add("_IVW2211", "ecoos R1.00")
        deviceDic.Add("_IVW2212", "ecoos R1.00 GFA")
        deviceDic.Add("_IVW2210_GFA", "IVW2210-GFA (Ecoos)")
        deviceDic.Add("_IVW2220", "sky")
        deviceDic.Add("_IVW2221", "sky R1.00")
        deviceDic.Add("_IVW3011", "skyline plus")
        deviceDic.Add("_IVW3012", "skyline/Aldup")
        deviceDic.Add("_TC2000", "TC2000")
        deviceDic.Add("_TC20P", "TC20P")
        deviceDic.Add("_TC20F", "TC20F")
        deviceDic.Add("_TC20L", "TC20L")
        deviceDic.Add("_TC20LS", "TC20LS")
        deviceDic.Add("_TC40", "TC40")
        deviceDic.Add("_VTC40", "VTC40")
        deviceDic.Add("_VME", "VME")
        deviceDic.Add("_VMH", "VMH")
        deviceDic.Add("_VML", "VML")
        deviceDic.Add("_VMF", "VMF")
        deviceDic.Add("_ISW42x0", "ISW42x0")
        deviceDic.Add("_TTN_TTF", "TTN/TTF")
        deviceDic.Add("_TTS30x", "TTS30")
        deviceDic.Add("_CAI2000", "carus")
        deviceDic.Add("_CAI1000", "CAI1000")
        deviceDic.Add("_CAI1100", "CAI1100")
        deviceDic.Add("_CAI1200", "CAI1200")
        deviceDic.Add("_CAI2100", "CAI2100")
        deviceDic.Add("_CAI2200", "CAI2200")
        deviceDic.Add("_TRE2", "TRE2")
        deviceDic.Add("_TOER2_EB", "TOER2-EB")
        deviceDic.Add("_FBA4100", "FBA4100")
        deviceDic.Add("_FAA1200", "FAA1200")
        deviceDic.Add("_FFL1000", "FFL1000")
        deviceDic.Add("_BRE2_SG", "BRE2-SG")
        deviceDic.Add("_BRE2_EB", "BRE2-EB")
        deviceDic.Add("_VSW", "TVTCUM4")
        deviceDic.Add("_FVU1401_Master", "TVDUM4 Master")
        deviceDic.Add("_FVU1401_Slave", "TVDUM4 Slave")
        deviceDic.Add("_FVU1210", "FVU1210")
        deviceDic.Add("_FIS1100", "FIS1100")
        deviceDic.Add("_FBS1100", "FBS1100")
        deviceDic.Add("_TKI", "TKI01")
        deviceDic.Add("_FBI6100", "FBI6100")
        deviceDic.Add("_FBI6101", "FBI6101")
        deviceDic.Add("_FBI6110", "FBI6110")
        deviceDic.Add("_FBI4410", "FBI4410")
        deviceDic.Add("_FVM1000", "FVM1000")
        deviceDic.Add("_FBO1100", "TKI12")
        deviceDic.Add("_FBO1100_Typ_4", "TKI12 Typ 4")
        deviceDic.Add("_FBO1100_Typ_16", "TKI12 Typ 16")
        deviceDic.Add("_FBO1100_Typ_32", "TKI12 Typ 32")
        deviceDic.Add("_FBO1100_Typ_64", "TKI12 Typ 64")
        deviceDic.Add("_FBO1200", "TKID12")
        deviceDic.Add("_FBS1105", "FBS1105")
        deviceDic.Add("_FVU1200", "FVU1200")
        deviceDic.Add("_FIL1101", "TCR50")
        deviceDic.Add("_FBI4200_0600", "FBI30")
        deviceDic.Add("_FBC2000", "SK60")
        deviceDic.Add("_FBC3000", "FBC3000")
        deviceDic.Add("_FBC3010", "FBC3010")
        deviceDic.Add("_FBI4500", "FBI4500")
        deviceDic.Add("_AMI11400", "Beleuchtungsmodul")
        deviceDic.Add("_PFSXX", "PFSXX")
        deviceDic.Add("_PFCXX", "PFCXX")
        deviceDic.Add("_PUD700", "PUD700")
        deviceDic.Add("_AMI10410", "AMI10410")
        deviceDic.Add("_PSG_VBVS05", "PSG/VBVS05")
        deviceDic.Add("_BVS20", "BVS20")
        deviceDic.Add("_BVS30", "BVS30")
        deviceDic.Add("_BVS100", "BVS100")
        deviceDic.Add("_NBV3210", "NBV3210")
        deviceDic.Add("_VBVS30", "VBVS30")
        deviceDic.Add("_BSG2", "BSG2")
        deviceDic.Add("_iPAKL", "iPAKL")
        deviceDic.Add("_tPAKL", "tPAKL")
        deviceDic.Add("_iPDS", "iPDS")
        deviceDic.Add("_tPDS", "tPDS")
        deviceDic.Add("_iPES", "iPES")
        deviceDic.Add("_tPES", "tPES")
        deviceDic.Add("_iLeser", "iLeser")
        deviceDic.Add("_tLeser", "tLeser")
        deviceDic.Add("_cPAKL", "cPAKL")
        deviceDic.Add("_codelock12", "CL12ef/CL12az")
        deviceDic.Add("_tLeser_M", "tLeser-M")
        deviceDic.Add("_tPAKL_M", "tPAKL-M")
        deviceDic.Add("_AMI11200", "ACL12")
        deviceDic.Add("_AMI12300", "tLeser-M (DC90.0300)")
        deviceDic.Add("_CSCHLOSS", "CL12")
        deviceDic.Add("_DCS263111", "DCS263111")
        deviceDic.Add("_ACodelock", "A-Codelock")
        deviceDic.Add("_IVX9001", "IVW9030")
        deviceDic.Add("_PxT", "PDT, PET/04")
        deviceDic.Add("_PDT", "PDT/04")
        deviceDic.Add("_PET", "PET/04")
        deviceDic.Add("_FAA1250", "FAA1250")
        deviceDic.Add("_FBI6119", "AVS110")
        deviceDic.Add("_FBI6121", "AVS1100")
        deviceDic.Add("_FBI6122", "FBI6122")
        deviceDic.Add("_CAE1001", "CAE1001")
        deviceDic.Add("_CAE1002", "CAE1002")
        deviceDic.Add("_CAE1003", "CAE1003")
        deviceDic.Add("_CAE2001", "Iris 01")
        deviceDic.Add("_CAE2002", "Iris 02")
        deviceDic.Add("_CAE2003", "Iris 03")
        deviceDic.Add("_FBI6131", "FBI6131")
        deviceDic.Add("_ASX13001", "ASX13001")
        deviceDic.Add("_ASX13002", "ASX13002")
        deviceDic.Add("_ASX13003", "ASX13003")
        deviceDic.Add("_ASX13004", "ASX13004")
        deviceDic.Add("_ASX13005", "ASX13005")
        deviceDic.Add("_ASX13006", "ASX13006")
        deviceDic.Add("_IVW9010", "IVW9010")
    End Sub

    ''' <summary>
    ''' Returns the loaded text for id, or the given default if none was loaded, then resolves at
    ''' most one device placeholder in it.
    ''' </summary>
    Public Function set_string(ByVal id As Short, Optional ByVal text As String = "") As String
        Dim s As String
        If mystrings.Contains(id.ToString) Then
            s = mystrings(id.ToString).ToString
        Else
            s = text
        End If

        ' Only the first "{#" ... "#}" is examined: "Gerät {#_TC40#} fehlt" splits into "_TC40",
        ' which is found, giving "Gerät TC40 fehlt". The check looks for "{#_" but the split uses
        ' the first "{#", so a plain "{#" placed earlier would be the one examined. A text
        ' containing "{#_" with no later "#}" keeps the whole tail after "{#" as the token.
        If s.Contains("{#_") Then
            Dim s2 As String = s.Split(New String() {"{#"}, StringSplitOptions.None)(1)
            s2 = s2.Split(New String() {"#}"}, StringSplitOptions.None)(0)

            ' An unknown token leaves the text unchanged; Replace swaps every copy of the same
            ' token, not only the first.
            If deviceDic.ContainsKey(s2) Then s = s.Replace("{#" & s2 & "#}", deviceDic(s2))
        End If

        Return s
    End Function
End Module
