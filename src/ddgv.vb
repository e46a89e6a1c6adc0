' Resets the channel table on the AFCH form and reads channel names back out of the WD byte array.
' Both DGV_Clear overloads hold Forminit True while they work. They renumber the grid rows, blank
' columns 2 onward, lock and grey columns 3 onward, reset CHac and CHacN, and fill WD at second
' index 0–127 and 256–383 with 255. CHname decodes a name stored at a WD second index of 256 or
' above and records its length in CHacN.
Option Explicit On
Imports System.Text

Module Ddgv
    Public Sub DGV_Clear(B As Boolean)
        With AFCH
            Forminit = True

            '填空列表
            Dim I As Integer = .DGV.Rows.Count
            ' Only missing rows are added, so a grid already longer than CHnum keeps its extra
            ' rows, which the loop below leaves untouched.
            If I < CHnum Then .DGV.Rows.Add(CHnum - I)
            For I = 0 To CHnum - 1
                CHac(I) = 0
                CHacN(I) = 1
                .DGV.Rows(I).Height = 21
                .DGV.Item(0, I).Value = I + 1
                For j = 2 To .DGV.Columns.Count - 1
                    .DGV.Item(j, I).Value = ""
                    If j = 2 Then
                    Else
                        .DGV.Item(j, I).ReadOnly = True
                        .DGV.Rows(I).Cells(j).Style.BackColor = AFCH_DataEmpty_backcolor
                    End If
                Next
            Next

            ' 255 marks an unused byte, which CHname treats as padding.
            For I = 0 To 127
                For J = 0 To 15
                    WD(J, I) = 255
                Next
                For J = 0 To CHnameLen - 1
                    WD(J, I + 256) = 255
                Next
            Next
            Forminit = False
        End With
    End Sub
    Public Sub DGV_Clear(B As Boolean, CHnum As Integer)
        With AFCH
            Forminit = True

            ' Clearing first makes Rows.Count zero, so exactly the CHnum passed here is added,
            ' unlike the other overload.
            .DGV.Rows.Clear()
            '填空列表
            Dim I As Integer = .DGV.Rows.Count
            If I = 0 Then .DGV.Rows.Add(CHnum)
            For I = 0 To CHnum - 1
                CHac(I) = 0
                CHacN(I) = 1
                .DGV.Rows(I).Height = 21
                .DGV.Item(0, I).Value = I + 1
                For j = 2 To .DGV.Columns.Count - 1
                    .DGV.Item(j, I).Value = ""
                    If j = 2 Then
                    Else
                        .DGV.Item(j, I).ReadOnly = True
                        .DGV.Rows(I).Cells(j).Style.BackColor = AFCH_DataEmpty_backcolor
                    End If
                Next
            Next

            For I = 0 To 127
                For J = 0 To 15
                    WD(J, I) = 255
                Next
                For J = 0 To CHnameLen - 1
                    WD(J, I + 256) = 255
                Next
            Next
            Forminit = False
        End With
    End Sub
    Public Function CHname(Z As Integer) As String
        CHname = ""
        Dim CS(CHnameLen - 1) As Byte
        Try
            Dim K As Byte = 0
            For I = 0 To CHnameLen - 1
                ' Non-255 bytes are packed to the front of CS in order; e.g. bytes 65, 255, 66
                ' then all 255 give CS = 65, 66, 0…, decoded to "AB" with CHacN = 2.
                If WD(I, Z) <> 255 Then
                Else
                    CHname = CHname & " "
                    Continue For
                End If
                CS(K) = WD(I, Z)
                K = K + 1
            Next
            ' Code page 936 is GBK; all 12 bytes of CS are decoded, and the unused slots left at
            ' zero are cut off with the padding.
            CHname = Encoding.GetEncoding(936).GetString(CS)
            CHname = RTrim(CHname.TrimEnd(ChrW(0)))
            ' Z must be at least 256 because CHacN is indexed by Z - 256; any exception in the
            ' block records length 0 instead.
            CHacN(Z - 256) = CHname.Length
        Catch ex As Exception
            CHacN(Z - 256) = 0
        End Try
    End Function
End Module
