' Adds a module to the project behind the owning dialog_ami11110 window. The user picks a module
' type in ListBox2 and types a serial number. Add_Button_Click then builds the matching device
' object and stores it in the project's geraeteliste, or for ASI31000 in the owner's childs. It
' then registers the module and lists it in the parent window's ListBox1. mywindow must be set
' before Add is clicked, since the project is read through it, and Option Compare Text makes every
' string comparison here, including the Select Case on type names, case-insensitive.
Option Compare Text
Option Explicit On

Public Class dialog_add_amiModul
    ''' <summary>
    ''' Reassigned from the owner window on each Add click, so any value set from outside is
    ''' replaced.
    ''' </summary>
    Public projekt As obdavio_project
    Public mywindow As dialog_ami11110
    Private Sub Add_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Add_Button.Click
        Dim mydevice As obdavio_device = New obdavio_device
        ' weiter decides whether the shared registration and listing step at the end runs; it is
        ' cleared only when the serial belongs to a device of another type or a second AMI11603 is
        ' requested.
        Dim weiter As Boolean = True
        projekt = mywindow.myowner.myprojekt
        ' An existing serial is accepted only when the stored device's s_name equals the chosen
        ' type plus a colon, e.g. "ACL12:"; then nothing new is created, but the module is still
        ' registered and listed below.
        If (projekt.geraeteliste.Contains(Seriennummer1.Text)) Then
            mydevice = projekt.geraeteliste(Seriennummer1.Text)
            If (Not mydevice.s_name = ListBox2.SelectedItem.ToString + ":") Then
                MessageBox.Show(set_string(282, "Seriennummer bereits vorhanden"))
                weiter = False
            End If
        Else
            ' The new device carries the serial and is passed to the type-specific constructor,
            ' whose object becomes the real entry in geraeteliste.
            mydevice.serialnumber = Seriennummer1.Text
            Select Case CStr(ListBox2.SelectedItem)
                Case "ASI31000"
                    ' ASI31000 modules live in the owner's childs collection keyed by serial, not
                    ' in geraeteliste, and reserve place 32 through findPlaceInDB.
                    If (Not mywindow.myowner.childs.Contains(Seriennummer1.Text)) Then
                        Dim newamimodul As ASI31000 = New ASI31000(mywindow.myowner, Seriennummer1.Text)
                        mywindow.myowner.childs.Add(newamimodul, newamimodul.serialnumber)
                        mywindow.findPlaceInDB(0, 32, Seriennummer1.Text)
                        Dim newitem As dialog_ami11110.modulitem = New dialog_ami11110.modulitem(Seriennummer1.Text, 1, mywindow, False, newamimodul)
                        Dim vorhanden As Boolean = False
                        For Each aitem As dialog_ami11110.modulitem In mywindow.ListBox1.Items
                            If aitem.ToString = newitem.ToString Then
                                vorhanden = True
                            End If
                        Next
                        If (Not vorhanden) Then
                            mywindow.ListBox1.Items.Add(newitem)
                        End If
                    Else
                        MessageBox.Show(set_string(282, "Seriennummer bereits vorhanden"))
                    End If
                    ' Leaving here skips registerModul and the final listing step; the ASI31000
                    ' item was already added above with its own flags and module reference.
                    Exit Sub
                Case "AMI11100"
                    Dim newamimodul As Tcu3Device = New Tcu3Device(mydevice, False, True)
                    projekt.geraeteliste.Add(newamimodul, Seriennummer1.Text)
                    newamimodul.standard()
                    newamimodul.erkannt = True
                ' The key count follows the digit in the type name, so "3 Taster Tastenmodul"
                ' gives 3, which is also passed to findPlaceInDB.
                Case "1 Taster Tastenmodul", "2 Taster Tastenmodul", "3 Taster Tastenmodul", "4 Taster Tastenmodul"
                    Dim myanzahl As Byte
                    Select Case CStr(ListBox2.SelectedItem)
                        Case "1 Taster Tastenmodul"
                            myanzahl = 1
                        Case "2 Taster Tastenmodul"
                            myanzahl = 2
                        Case "3 Taster Tastenmodul"
                            myanzahl = 3
                        Case Else
                            myanzahl = 4
                    End Select
                    Dim newamimodul As KeyButtonModule1090x = New KeyButtonModule1090x(mydevice, myanzahl, 1)
                    projekt.geraeteliste.Add(newamimodul, Seriennummer1.Text, Nothing, Nothing)
                    newamimodul.standard()
                    newamimodul.erkannt = True
                    mywindow.findPlaceInDB(0, myanzahl, Seriennummer1.Text)
                Case "Beleuchtungsmodul"
                    Dim newamimodul As Ami11400Device = New Ami11400Device(mydevice)
                    projekt.geraeteliste.Add(newamimodul, Seriennummer1.Text)
                    newamimodul.standard()
                    newamimodul.erkannt = True
                Case "ACL12"
                    Dim newacl12 As Ami11200Device = New Ami11200Device(mydevice)
                    projekt.geraeteliste.Add(newacl12, Seriennummer1.Text)
                    newacl12.standard()
                    newacl12.erkannt = True
                ' ADIT 100, 200 and 1000 map to 1, 2 and 3 for the device constructor.
                Case "ADIT 100", "ADIT 200", "ADIT 1000"
                    Dim myrelais As Byte
                    Select Case CStr(ListBox2.SelectedItem)
                        Case "ADIT 100"
                            myrelais = 1
                        Case "ADIT 200"
                            myrelais = 2
                        Case "ADIT 1000"
                            myrelais = 3
                    End Select
                    Dim newami1010x As Ami1010Device = New Ami1010Device(mydevice, myrelais)
                    projekt.geraeteliste.Add(newami1010x, Seriennummer1.Text)
                    newami1010x.standard()
                    newami1010x.erkannt = True
                Case "AMI10410"
                    Dim NEWAMI10410 As Ami10410Device = New Ami10410Device(mydevice)
                    projekt.geraeteliste.Add(NEWAMI10410, Seriennummer1.Text)
                    NEWAMI10410.standard()
                    NEWAMI10410.serialnumber = Seriennummer1.Text
                    NEWAMI10410.o_stoarage.Status = "a"
                    NEWAMI10410.erkannt = True
                Case "AMI11603"
                    ' Only one AMI11603 is allowed: the owner's mydisplaymodul must still be
                    ' Nothing, otherwise a message is shown and nothing is registered.
                    If (mywindow.myowner.mydisplaymodul Is Nothing) Then
                        Dim NEWAMI11603 As Ami11603Device = New Ami11603Device(mydevice)
                        projekt.geraeteliste.Add(NEWAMI11603, Seriennummer1.Text)
                        NEWAMI11603.standard()
                        NEWAMI11603.serialnumber = Seriennummer1.Text
                        NEWAMI11603.o_stoarage.Status = "a"
                        NEWAMI11603.erkannt = True
                    Else
                        MessageBox.Show("AMI11603 " + set_string(1464, "bereits vorhanden"))
                        weiter = False
                    End If
                Case Else
                    Me.Close()
            End Select
        End If
        ' Runs both for newly created devices and for an existing serial of the same type.
        If (weiter) Then
            Select Case CStr(ListBox2.SelectedItem)
                ' For key modules this also covers the existing-serial path, which never reaches
                ' the findPlaceInDB call in the creation branch.
                Case "1 Taster Tastenmodul", "2 Taster Tastenmodul", "3 Taster Tastenmodul", "4 Taster Tastenmodul"
                    Dim myamiext As Byte
                    Select Case CStr(ListBox2.SelectedItem)
                        Case "1 Taster Tastenmodul"
                            myamiext = 1
                        Case "2 Taster Tastenmodul"
                            myamiext = 2
                        Case "3 Taster Tastenmodul"
                            myamiext = 3
                        Case Else
                            myamiext = 4
                    End Select

                    mywindow.findPlaceInDB(0, myamiext, Seriennummer1.Text)

            End Select
            mywindow.myowner.registerModul(Seriennummer1.Text)
            ' The item is matched by its ToString text against every entry in the window's
            ' ListBox1, so a module already shown is not added twice.
            Dim neueitem As dialog_ami11110.modulitem = New dialog_ami11110.modulitem(Seriennummer1.Text, 1, mywindow, True, Nothing)
            Dim vorhanden As Boolean = False
            For Each aitem As dialog_ami11110.modulitem In mywindow.ListBox1.Items
                If aitem.ToString = neueitem.ToString Then
                    vorhanden = True
                End If
            Next
            If (Not vorhanden) Then
                mywindow.ListBox1.Items.Add(neueitem)
            End If
        End If
    End Sub


    Private Sub Close_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Close_Button.Click
        ' The dialog reports OK even when closed without adding, since each addition is written to
        ' the project at once.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub


    Private Sub dialog_add_amiModul_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Each text comes from set_string with a numeric id and a German default;
        ' Close_Button.Text is set twice, and the later value, id 2, is the one that remains.
        Close_Button.Text = set_string(8, "Abbrechen")
        Me.Text = set_string(6, "Gerät hinzufügen")
        Label2.Text = set_string(13, "Gerät wählen:")
        Label3.Text = set_string(14, "Seriennummer:")
        Add_Button.Text = set_string(7, "OK")
        Close_Button.Text = set_string(2, "Schließen")
        ' Add stays disabled until OK_aktivieren sees a serial number and a selected type.
        Add_Button.Enabled = False
        ListBox2.Items.Clear()
        ' These labels must match the Case strings in Add_Button_Click, apart from letter case
        ' under Option Compare Text.
        ListBox2.Items.Add("1 Taster Tastenmodul")
        ListBox2.Items.Add("2 Taster Tastenmodul")
        ListBox2.Items.Add("3 Taster Tastenmodul")
        ListBox2.Items.Add("4 Taster Tastenmodul")
        ListBox2.Items.Add("AMI10410")
        ListBox2.Items.Add("ADIT 100")
        ListBox2.Items.Add("ADIT 200")
        ListBox2.Items.Add("ADIT 1000")
        ListBox2.Items.Add("ASI31000")
        ListBox2.Items.Add("AMI11603")
        ListBox2.Items.Add("Beleuchtungsmodul")
        ListBox2.Items.Add("ACL12")
    End Sub

    Private Sub OK_aktivieren()

        ' Both conditions are needed: with an empty serial or no selected type, Add stays off.
        If (Not Seriennummer1.Text = "") And (ListBox2.SelectedItems.Count = 1) Then
            Add_Button.Enabled = True
        Else
            Add_Button.Enabled = False
        End If

    End Sub

    Private Sub ListBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox2.SelectedIndexChanged
        ' Clearing the serial on every type change forces a fresh entry, and the resulting
        ' TextChanged also calls OK_aktivieren.
        Seriennummer1.Text = ""
        Seriennummer1.Visible = True
        OK_aktivieren()
    End Sub

    ''' <summary>
    ''' Re-evaluated on every edit, so Add turns off as soon as the field is emptied.
    ''' </summary>
    Private Sub Seriennummer1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Seriennummer1.TextChanged
        OK_aktivieren()
    End Sub
End Class
