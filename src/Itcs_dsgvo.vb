''' <summary>
''' Privacy mode of a device: form_main switches it on and off for every device that implements it.
''' </summary>
Public Interface Itcs_dsgvo
    Sub dsgvoOn()
    Sub dsgvoOff()
End Interface
