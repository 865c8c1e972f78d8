' Recalculates derived test results in the dgv2 grid each time a cell edit ends. The lowercased
' text of txthsn picks a panel, column 9 of each row holds a key and column 4 holds its value.
' Most branches sweep the rows twice: first to read inputs into Decimal locals, then to write
' computed results into rows whose keys name derived values. The lp, kft, bili, esr and hb
' branches read and write in one sweep, so their input rows must sit above the rows that use them.
' Ticking cbformula stops all recalculation, so values can be typed by hand.
Imports System.Data.SqlClient
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Drawing.Printing
Imports CrystalDecisions.ReportSource

Partial Public Class frmSalesInvoiceEntry
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every branch tests txthsn on its own rather than through ElseIf, but the keys are all
    ''' different, so at most one branch runs per edit. Locals are declared inside each branch, so
    ''' every call starts them at 0. A key that has no row therefore counts as 0 in the formulas.
    ''' </summary>
    Private Sub dgv2_CellEndEdit(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv2.CellEndEdit
        If dgv2.RowCount = 0 Then Exit Sub
        ' Once cbformula is ticked, no formula runs, so hand-typed values in derived rows are not
        ' overwritten. The branches below only make the box visible and never tick it.
        If cbformula.Checked = True Then Exit Sub

        ' ToLower lets "CBC" or "Cbc" pick this panel as well.
        If txthsn.Text.ToLower = "cbc" Then
            cbformula.Visible = True
            Dim baso As Decimal
            Dim lym As Decimal
            Dim hct As Decimal
            Dim hb As Decimal
            Dim neu As Decimal
            Dim rbc As Decimal
            Dim wbc As Decimal
            Dim mono As Decimal
            ' The first pass only reads inputs. If a key appears in more than one row, the last
            ' one wins.
            For Each r As DataGridViewRow In dgv2.Rows
                ' Each row has its own Try. A value that will not convert, such as an empty
                ' string, leaves that input at its previous value, normally 0, and the loop moves
                ' on.
                Try
                    ' The key is compared against the cell's Value object directly. Only rows
                    ' whose column 9 equals one of these exact strings contribute an input.
                    If r.Cells(9).Value = "hb" Then
                        hb = Convert.ToDouble(r.Cells(4).Value)
                    ElseIf r.Cells(9).Value = "rbc" Then
                        rbc = Convert.ToDouble(r.Cells(4).Value)
                    ElseIf r.Cells(9).Value = "hct" Then
                        hct = Convert.ToDouble(r.Cells(4).Value)
                    ElseIf r.Cells(9).Value = "wbc" Then
                        wbc = Convert.ToDouble(r.Cells(4).Value)
                    ElseIf r.Cells(9).Value = "neutro" Then
                        neu = Convert.ToDouble(r.Cells(4).Value)
                    ElseIf r.Cells(9).Value = "lymp" Then
                        lym = Convert.ToDouble(r.Cells(4).Value)
                    ElseIf r.Cells(9).Value = "mono" Then
                        mono = Convert.ToDouble(r.Cells(4).Value)
                    ElseIf r.Cells(9).Value = "baso" Then
                        baso = Convert.ToDouble(r.Cells(4).Value)
                    End If
                Catch ex As Exception

                End Try

            Next

            ' The second pass writes results. Because every input was gathered first, row order
            ' does not matter in this panel.
            For Each r As DataGridViewRow In dgv2.Rows
                Try
                    If r.Cells(9).Value = "hbper" Then
                        ' This multiplies by 6.86, whereas the hb branch further down uses 6.9.
                        ' For example, hb 12 gives 82.32, rounded to 82.
                        r.Cells(4).Value = Math.Round(hb * 6.86, 0)
                    End If
                    If r.Cells(9).Value = "mcv" Then
                        ' Example: hct 40 and rbc 4.5 give 400 / 4.5 = 88.89, rounded to 88.9. An
                        ' rbc of 0 makes the Decimal division throw, and the row keeps its old
                        ' value.
                        r.Cells(4).Value = Math.Round(hct * 10 / rbc, 1)
                    End If
                    If r.Cells(9).Value = "mch" Then
                        r.Cells(4).Value = Math.Round(hb * 10 / rbc, 1)
                    End If
                    If r.Cells(9).Value = "mchc" Then
                        ' Example: hb 14 and hct 40 give 1400 / 40 = 35.0.
                        r.Cells(4).Value = Math.Round(hb * 100 / hct, 1)
                    End If
                    If r.Cells(9).Value = "eosino" Then

                        Dim i As Integer
                        ' Assigning the rounded Decimal to an Integer rounds again to a whole
                        ' number, with .5 going to the even neighbour. Example: neu 60, lym 30,
                        ' mono 6 and baso 1 give 3, and D2 pads it to "03". A sum of 97.5 leaves
                        ' 2.5, which becomes 2.
                        i = Math.Round(100 - (neu + lym + mono + baso), 1)
                        r.Cells(4).Value = i.ToString("D2")
                    End If
                    If r.Cells(9).Value = "absneut" Then
                        ' The percentage share is applied to wbc, then scaled down by 1000.
                        ' Example: wbc 8000 and neu 60 give 8000 × 60 / 100 = 4800, then 4.8.
                        r.Cells(4).Value = Math.Round((wbc * neu / 100) / 1000, 1)
                    End If
                    If r.Cells(9).Value = "abslymp" Then
                        r.Cells(4).Value = Math.Round((wbc * lym / 100) / 1000, 1)
                    End If
                    If r.Cells(9).Value = "absmono" Then
                        r.Cells(4).Value = Math.Round((wbc * mono / 100) / 1000, 1)
                    End If
                    If r.Cells(9).Value = "abseosin" Then
                        ' This recomputes the remainder percentage inline rather than reading the
                        ' eosino row. The rounding and padding applied to that row therefore do
                        ' not affect this value.
                        r.Cells(4).Value = Math.Round((wbc * (100 - (neu + lym + mono + baso)) / 100) / 1000, 1)
                    End If
                    If r.Cells(9).Value = "absbaso" Then
                        r.Cells(4).Value = Math.Round((wbc * baso / 100) / 1000, 1)
                    End If
                Catch ex As Exception

                End Try

            Next


        End If

        ' Same differential as in the cbc branch, but without the red-cell inputs.
        If txthsn.Text.ToLower = "tcdc" Then
            cbformula.Visible = True
            Dim baso As Decimal
            Dim lym As Decimal
            Dim wbc As Decimal
            Dim mono As Decimal
            Dim neu As Decimal

            For Each r As DataGridViewRow In dgv2.Rows
                Try
                    If r.Cells(9).Value = "wbc" Then
                        wbc = Convert.ToDouble(r.Cells(4).Value)
                    ElseIf r.Cells(9).Value = "neutro" Then
                        neu = Convert.ToDouble(r.Cells(4).Value)
                    ElseIf r.Cells(9).Value = "lymp" Then
                        lym = Convert.ToDouble(r.Cells(4).Value)
                    ElseIf r.Cells(9).Value = "mono" Then
                        mono = Convert.ToDouble(r.Cells(4).Value)
                    ElseIf r.Cells(9).Value = "baso" Then
                        baso = Convert.ToDouble(r.Cells(4).Value)
                    End If

                Catch ex As Exception

                End Try

            Next

            For Each r As DataGridViewRow In dgv2.Rows
                Try
                    If r.Cells(9).Value = "eosino" Then
                        ' Unlike the cbc branch, the remainder stays a Decimal rounded to one
                        ' place and is not padded. Example: a sum of 97.5 gives 2.5.
                        r.Cells(4).Value = Math.Round((100 - (neu + lym + mono + baso)), 1)
                    End If

                    If r.Cells(9).Value = "absneut" Then
                        r.Cells(4).Value = Math.Round((wbc * neu / 100) / 1000, 1)
                    End If
                    If r.Cells(9).Value = "abslymp" Then
                        r.Cells(4).Value = Math.Round((wbc * lym / 100) / 1000, 1)
                    End If
                    If r.Cells(9).Value = "absmono" Then
                        r.Cells(4).Value = Math.Round((wbc * mono / 100) / 1000, 1)
                    End If
                    If r.Cells(9).Value = "abseosin" Then
                        r.Cells(4).Value = Math.Round((wbc * (100 - (neu + lym + mono + baso)) / 100) / 1000, 1)
                    End If
                    If r.Cells(9).Value = "absbaso" Then
                        r.Cells(4).Value = Math.Round((wbc * baso / 100) / 1000, 1)
                    End If
                Catch ex As Exception

                End Try

            Next


        End If

        ' Single pass, so totcho, trigly and hdlcho must come before ldlcho. The ldlcho row must
        ' in turn come before any ratio row that uses ld, or that ratio divides by 0.
        If txthsn.Text.ToLower = "lp" Then
            cbformula.Visible = True
            ' As in the other panels these are Decimal, so a zero HDL or LDL throws and the ratio
            ' row keeps its old value.
            Dim tc As Decimal
            Dim tg As Decimal
            Dim hd As Decimal
            Dim ld As Decimal
            For Each r As DataGridViewRow In dgv2.Rows
                Try
                    If r.Cells(9).Value = "totcho" Then
                        tc = Convert.ToDouble(r.Cells(4).Value)
                    End If

                    If r.Cells(9).Value = "trigly" Then
                        tg = Convert.ToDouble(r.Cells(4).Value)

                    End If
                    If r.Cells(9).Value = "hdlcho" Then
                        hd = Convert.ToDouble(r.Cells(4).Value)

                    End If
                    If r.Cells(9).Value = "ldlcho" Then
                        ' Example: tc 200, tg 150 and hd 50 give a tg/5 of 30, so ldl = 200 − (50
                        ' + 30) = 120.
                        r.Cells(4).Value = Math.Round(tc - (hd + Math.Round(tg / 5, 2)), 2)
                        ' The value just written is read back, so the ratios below use exactly the
                        ' rounded figure shown in the grid.
                        ld = Convert.ToDouble(r.Cells(4).Value)
                    End If
                    If r.Cells(9).Value = "vldl" Then
                        ' Example: tg 150 gives 30.00.
                        r.Cells(4).Value = Math.Round(tg / 5, 2)
                    End If
                    If r.Cells(9).Value = "chohdlr" Then
                        ' Example: 200 / 50 gives 4.00.
                        r.Cells(4).Value = Math.Round(tc / hd, 2)
                    End If
                    If r.Cells(9).Value = "ldlhdlr" Then
                        ' Example: 120 / 50 gives 2.40.
                        r.Cells(4).Value = Math.Round(ld / hd, 2)
                    End If
                    If r.Cells(9).Value = "hdlldlr" Then
                        ' Example: 50 / 120 gives 0.4167, rounded to 0.42.
                        r.Cells(4).Value = Math.Round(hd / ld, 2)
                    End If
                    If r.Cells(9).Value = "nonhdl" Then
                        ' Example: 200 − 50 gives 150.00.
                        r.Cells(4).Value = Math.Round(tc - hd, 2)
                    End If
                Catch ex As Exception

                End Try
            Next

        End If

        ' Single pass, so urea must come before bun, and urea, creat and bun must all come before
        ' buncr and urcr.
        If txthsn.Text.ToLower = "kft" Then
            cbformula.Visible = True
            Dim ure As Decimal
            Dim crea As Decimal
            Dim bun As Decimal
            For Each r As DataGridViewRow In dgv2.Rows
                Try
                    If r.Cells(9).Value = "urea" Then
                        ure = Convert.ToDouble(r.Cells(4).Value)
                    End If
                    If r.Cells(9).Value = "creat" Then
                        crea = Convert.ToDouble(r.Cells(4).Value)
                    End If
                    If r.Cells(9).Value = "bun" Then
                        ' Example: urea 40 gives 40 / 2.14 = 18.69, rounded to 18.7.
                        r.Cells(4).Value = Math.Round(ure / 2.14, 1)
                        ' bun holds the rounded value, so buncr is computed from the same 18.7
                        ' that is displayed.
                        bun = Math.Round(ure / 2.14, 1)
                    End If
                    If r.Cells(9).Value = "buncr" Then
                        ' Example: bun 18.7 and crea 1.0 give 18.7. A crea of 0 throws, and the
                        ' row keeps its old value.
                        r.Cells(4).Value = Math.Round(bun / crea, 1)
                    End If
                    If r.Cells(9).Value = "urcr" Then
                        ' Example: urea 40 and crea 1.0 give 40.00.
                        r.Cells(4).Value = Math.Round(ure / crea, 2)
                    End If
                Catch ex As Exception

                End Try
            Next


        End If

        ' The hba1c row must sit above eag, since this is a single pass.
        If txthsn.Text.ToLower = "hba" Then
            cbformula.Visible = True

            Dim hba As Decimal
            For Each r As DataGridViewRow In dgv2.Rows
                Try
                    If r.Cells(9).Value = "hba1c" Then
                        hba = Convert.ToDouble(r.Cells(4).Value)
                    End If
                    If r.Cells(9).Value = "eag" Then
                        ' Linear conversion. Example: hba 6.0 gives 28.7 × 6 − 46.7 = 125.50.
                        r.Cells(4).Value = Math.Round(((28.7 * hba) - 46.7), 2)
                    End If

                Catch ex As Exception

                End Try

            Next


        End If

        ' Reads sv, nv and isi first, so row order is free.
        If txthsn.Text.ToLower = "ptinr" Then
            cbformula.Visible = True
            Dim sv As Decimal
            Dim nv As Decimal
            Dim isi As Decimal
            For Each r As DataGridViewRow In dgv2.Rows
                Try
                    If r.Cells(9).Value = "sv" Then
                        sv = Convert.ToDouble(r.Cells(4).Value)
                    End If
                    If r.Cells(9).Value = "nv" Then
                        nv = Convert.ToDouble(r.Cells(4).Value)
                    End If
                    If r.Cells(9).Value = "isi" Then
                        isi = Convert.ToDouble(r.Cells(4).Value)
                    End If

                Catch ex As Exception

                End Try
            Next
            For Each r As DataGridViewRow In dgv2.Rows
                Try
                    If r.Cells(9).Value = "ratio" Then
                        ' Example: sv 14 and nv 12 give 1.1667, rounded to 1.17.
                        r.Cells(4).Value = Math.Round(sv / nv, 2)
                    End If
                    If r.Cells(9).Value = "index" Then
                        ' This is the inverse of the ratio as a percentage. Example: 12 / 14 × 100
                        ' = 85.71.
                        r.Cells(4).Value = Math.Round((nv / sv) * 100, 2)
                    End If
                    If r.Cells(9).Value = "inr" Then
                        ' The ^ operator works in Double, so isi acts as a fractional exponent.
                        ' Example: (14 / 12) ^ 1.1 ≈ 1.1848, rounded to 1.18.
                        r.Cells(4).Value = Math.Round((sv / nv) ^ isi, 2)
                    End If
                Catch ex As Exception

                End Try
            Next


        End If

        ' Two passes, so the bilirubin and protein inputs may sit anywhere in the grid.
        If txthsn.Text.ToLower = "lft" Then
            cbformula.Visible = True
            Dim totbili As Decimal
            Dim dirbili As Decimal
            Dim totp As Decimal
            Dim albu As Decimal
            For Each r As DataGridViewRow In dgv2.Rows
                Try
                    If r.Cells(9).Value = "totbili" Then
                        totbili = Convert.ToDouble(r.Cells(4).Value)
                    End If
                    If r.Cells(9).Value = "dirbili" Then
                        dirbili = Convert.ToDouble(r.Cells(4).Value)
                    End If
                    If r.Cells(9).Value = "totpro" Then
                        totp = Convert.ToDouble(r.Cells(4).Value)
                    End If
                    If r.Cells(9).Value = "albu" Then
                        albu = Convert.ToDouble(r.Cells(4).Value)
                    End If

                Catch ex As Exception

                End Try
            Next
            For Each r As DataGridViewRow In dgv2.Rows
                Try
                    If r.Cells(9).Value = "indbili" Then
                        ' Example: totbili 1.0 and dirbili 0.3 give 0.70.
                        r.Cells(4).Value = Math.Round(totbili - dirbili, 2)
                    End If
                    If r.Cells(9).Value = "glub" Then
                        ' Example: totp 7 and albu 4 give 3.00.
                        r.Cells(4).Value = Math.Round(totp - albu, 2)
                    End If
                    If r.Cells(9).Value = "agratio" Then
                        ' The divisor is recomputed rather than read from the glub row. Example: 4
                        ' / (7 − 4) gives 1.33. Equal totp and albu make the divisor 0, and the
                        ' row keeps its old value.
                        r.Cells(4).Value = Math.Round(albu / (totp - albu), 2)
                    End If

                Catch ex As Exception

                End Try
            Next

        End If

        ' Only the glub value from the lft branch, computed with two passes.
        If txthsn.Text.ToLower = "totp" Then
            cbformula.Visible = True
            Dim tot As Decimal
            Dim alb As Decimal
            For Each r As DataGridViewRow In dgv2.Rows
                Try
                    If r.Cells(9).Value = "totpro" Then
                        tot = Convert.ToDouble(r.Cells(4).Value)
                    End If

                    If r.Cells(9).Value = "albu" Then
                        alb = Convert.ToDouble(r.Cells(4).Value)
                    End If

                Catch ex As Exception

                End Try
            Next
            For Each r As DataGridViewRow In dgv2.Rows
                Try
                    If r.Cells(9).Value = "glub" Then
                        r.Cells(4).Value = Math.Round(tot - alb, 2)
                    End If


                Catch ex As Exception

                End Try
            Next


        End If

        ' Single pass, so totbili and dirbili must sit above indbili, or the missing value counts
        ' as 0.
        If txthsn.Text.ToLower = "bili" Then
            cbformula.Visible = True
            Dim tot As Decimal
            Dim dir As Decimal
            For Each r As DataGridViewRow In dgv2.Rows
                Try
                    If r.Cells(9).Value = "totbili" Then
                        tot = Convert.ToDouble(r.Cells(4).Value)

                    End If

                    If r.Cells(9).Value = "dirbili" Then
                        dir = Convert.ToDouble(r.Cells(4).Value)
                    End If

                    If r.Cells(9).Value = "indbili" Then
                        r.Cells(4).Value = Math.Round(tot - dir, 2)
                    End If


                Catch ex As Exception

                End Try
            Next


        End If

        ' Single pass, so esr1 and esr2 must sit above esravg.
        If txthsn.Text.ToLower = "esr" Then
            cbformula.Visible = True
            Dim e1 As Decimal
            Dim e2 As Decimal

            For Each r As DataGridViewRow In dgv2.Rows
                Try
                    If r.Cells(9).Value = "esr1" Then
                        e1 = Convert.ToDouble(r.Cells(4).Value)

                    End If

                    If r.Cells(9).Value = "esr2" Then
                        e2 = Convert.ToDouble(r.Cells(4).Value)
                    End If

                    If r.Cells(9).Value = "esravg" Then
                        ' Only e2 is halved before the sum is halved again. Example: e1 10 and e2
                        ' 20 give (10 + 10) / 2 = 10.00.
                        r.Cells(4).Value = Math.Round((e1 + (e2 / 2)) / 2, 2)
                    End If


                Catch ex As Exception

                End Try
            Next


        End If

        ' Single pass, so the hb row must sit above hbper.
        If txthsn.Text.ToLower = "hb" Then
            cbformula.Visible = True

            Dim hb As Decimal

            For Each r As DataGridViewRow In dgv2.Rows
                Try
                    If r.Cells(9).Value = "hb" Then
                        hb = Convert.ToDouble(r.Cells(4).Value)


                    End If

                    If r.Cells(9).Value = "hbper" Then
                        ' Example: hb 12 gives 82.8, rounded to 83. The cbc branch would give 82
                        ' for the same hb, because it uses 6.86.
                        r.Cells(4).Value = Math.Round(hb * 6.9, 0)
                    End If


                Catch ex As Exception

                End Try
            Next


        End If


    End Sub

End Class
