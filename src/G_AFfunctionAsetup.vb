''' <summary>
''' Copies stored settings from rows 42, 46 and 47 of WD onto the AFfunction form, one WD cell per
''' control. Combo values are used directly as list indexes, and check boxes read either a 1/0 flag
''' or one bit of WD(4, 42). When a stored value cannot be shown, the control falls back to its
''' first entry or to unchecked, and the cell is rewritten as 0 so WD matches the form. The last
''' steps tie ComboBox9 and CheckBox2 to CheckBox1.
''' </summary>
Module G_AFfunctionAsetup
    Sub AFfunction_Asetup()
        Dim RD As Byte
        With AFfunction
            RD = WD(5, 42)
            Try
                ' A byte beyond the list's last index, such as 255, makes setting SelectedIndex
                ' throw and lands in the catch; every combo below repeats this fallback.
                .ComboBox1.SelectedIndex = RD  'TOT
            Catch ex As Exception
                .ComboBox1.SelectedIndex = 0
                WD(5, 42) = 0
            End Try

            RD = WD(6, 42)
            Try
                .ComboBox2.SelectedIndex = RD 'VOX grade
            Catch ex As Exception
                .ComboBox2.SelectedIndex = 0
                WD(6, 42) = 0
            End Try

            RD = WD(7, 42)
            Try
                .ComboBox3.SelectedIndex = RD 'VOX delay
            Catch ex As Exception
                .ComboBox3.SelectedIndex = 0
                WD(7, 42) = 0
            End Try
            '-----------------------page 46
            RD = WD(6, 46)
            Try
                .ComboBox4.SelectedIndex = RD 'VOX FM inhibit grade
            Catch ex As Exception
                .ComboBox4.SelectedIndex = 0
                WD(6, 46) = 0
            End Try

            RD = WD(4, 46)
            Try
                .ComboBox5.SelectedIndex = RD 'FM inhibit grade
            Catch ex As Exception
                .ComboBox5.SelectedIndex = 0
                WD(4, 46) = 0
            End Try

            RD = WD(5, 46)
            Try
                .ComboBox6.SelectedIndex = RD  'FM sensitivity
            Catch ex As Exception
                .ComboBox6.SelectedIndex = 0
                WD(5, 46) = 0
            End Try

            '-----------------------page 47

            RD = WD(5, 47)  'TX APC
            Try
                .ComboBox8.SelectedIndex = RD
            Catch ex As Exception
                .ComboBox8.SelectedIndex = 0
                WD(5, 47) = 0
            End Try

            '------------------
            RD = WD(7, 46)
            ' Only the exact value 1 checks the box; any other byte, e.g. 255, unchecks it and is
            ' written back as 0.
            If RD = 1 Then
                .CheckBox1.Checked = True
            Else
                .CheckBox1.Checked = False
                WD(7, 46) = 0
            End If

            RD = WD(8, 46)
            Try
                .ComboBox9.SelectedIndex = RD
            Catch ex As Exception
                .ComboBox9.SelectedIndex = 0
                WD(8, 46) = 0
            End Try

            RD = WD(9, 46)
            If RD = 1 Then
                .CheckBox2.Checked = True
            Else
                .CheckBox2.Checked = False
                WD(9, 46) = 0
            End If

            RD = WD(4, 42)
            ' Bit value 2 drives CheckBox3 and bit value 1 drives CheckBox4, so WD(4, 42) = 2
            ' checks only CheckBox3; other bits are ignored and the cell is never rewritten.
            If (RD And 2) > 0 Then
                .CheckBox3.Checked = True
            Else
                .CheckBox3.Checked = False
            End If

            '----------------------------------
            RD = WD(4, 42)
            If (RD And 1) > 0 Then
                .CheckBox4.Checked = True
            Else
                .CheckBox4.Checked = False
            End If

            'Talk around lock
            RD = WD(11, 47)
            If RD = 1 Then
                .CheckBox5.Checked = True
            Else
                .CheckBox5.Checked = False
                WD(11, 47) = 0
            End If

            RD = WD(10, 47)
            If RD = 1 Then
                .CheckBox6.Checked = True
            Else
                .CheckBox6.Checked = False
                WD(10, 47) = 0
            End If

            '-------------------------------------------------
            .ComboBox9.Enabled = .CheckBox1.Checked
            ' This runs after CheckBox2 was loaded from WD(9, 46), so CheckBox1's state wins on
            ' screen while WD(9, 46) keeps its loaded value.
            .CheckBox2.Checked = .CheckBox1.Checked
        End With
    End Sub
End Module
