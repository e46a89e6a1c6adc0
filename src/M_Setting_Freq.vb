''' <summary>
''' Fills the band list AFmodel.CBfreq for VHF or UHF and writes each band's receive limits in MHz
''' into C_setting.SetRXFQMin and SetRXFQMax at the same index as the list item. A selected index
''' then reads its bounds directly. NewLoad1 clears every AFCH grid cell except the first column.
''' </summary>
Module M_Setting_Freq

    Public Sub FreqVHF()
        With AFmodel.CBfreq
            .Items.Clear()
            .Items.Add("136 - 150MHz")
            .Items.Add("136 - 174MHz")

            .Items.Add("136 - 174MHz")
            .Items.Add("136 - 223MHz")

            ' The item at index n and limit slot n describe the same band. For example, index 3,
            ' "136 - 223MHz", has a minimum of 136 and a maximum of 223.
            C_setting.SetRXFQMax(0) = 150
            C_setting.SetRXFQMax(1) = 174
            C_setting.SetRXFQMax(2) = 174
            C_setting.SetRXFQMax(3) = 223

            C_setting.SetRXFQMin(0) = 136
            C_setting.SetRXFQMin(1) = 136
            C_setting.SetRXFQMin(2) = 136
            C_setting.SetRXFQMin(3) = 136

            ' Setting the index to -1 leaves no band selected after the list is rebuilt.
            .SelectedIndex = -1
        End With
    End Sub

    Public Sub FreqUHF()
        With AFmodel.CBfreq
            .Items.Clear()

            .Items.Add("350 - 370MHz")
            .Items.Add("350 - 390MHz")
            .Items.Add("370 - 390MHz")
            .Items.Add("400 - 420MHz")
            .Items.Add("400 - 470MHz")
            .Items.Add("440 - 480MHz")
            .Items.Add("450 - 470MHz")
            .Items.Add("450 - 490MHz")

            ' UHF writes slots 0 to 7, while VHF writes only slots 0 to 3. After a switch from UHF
            ' to VHF, slots 4 to 7 still hold the UHF values.
            C_setting.SetRXFQMax(0) = 370
            C_setting.SetRXFQMax(1) = 390
            C_setting.SetRXFQMax(2) = 390
            C_setting.SetRXFQMax(3) = 420
            C_setting.SetRXFQMax(4) = 470
            C_setting.SetRXFQMax(5) = 480
            C_setting.SetRXFQMax(6) = 470
            C_setting.SetRXFQMax(7) = 490

            C_setting.SetRXFQMin(0) = 350
            C_setting.SetRXFQMin(1) = 350
            C_setting.SetRXFQMin(2) = 370
            C_setting.SetRXFQMin(3) = 400
            C_setting.SetRXFQMin(4) = 400
            C_setting.SetRXFQMin(5) = 440
            C_setting.SetRXFQMin(6) = 450
            C_setting.SetRXFQMin(7) = 450

            .SelectedIndex = -1
        End With
    End Sub

    Public Sub WBupdata_Freq(ByVal UV As Integer, ByVal K As Integer)

    End Sub

    Public Sub NewLoad1()

        With AFCH
            For i As Integer = 0 To .DGV.Rows.Count - 1
                'item(rowid,columnid)
                For j As Integer = 1 To .DGV.Columns.Count - 1
                    .DGV(j, i).Value = Nothing
                Next
            Next
        End With

    End Sub

End Module
