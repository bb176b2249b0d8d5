' Sets the form's caption and its numbered labels from the row of the shared rsLanguage recordset
' whose Language column equals m_FileExt, then calls ReadCompText and ReadGridText. The search
' starts at the first row, stops at the first match and leaves the cursor on that row while the
' two follow-up calls run. When no row matches, the texts stay as they were and MakeNewRecordset
' is called with the recordset, the literal English and m_FileExt.
Partial Public Class frmEmployee
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Depends only on the shared rsLanguage and m_FileExt, so both must be ready before the call.
    ''' It returns nothing and reports no failure; its only effects are the form's texts and the
    ''' calls made on a match or a miss.
    ''' </summary>
    Private Sub ReadText()
        ' Every runtime error below is skipped and execution goes on at the next statement. So a
        ' missing column or control, or a value that cannot become text, leaves just that one text
        ' unchanged rather than stopping the rest. On an empty recordset MoveFirst fails silently
        ' and EOF ends the scan at once.
        On Error Resume Next

        With rsLanguage
            ' Rewinds first so the search covers every row, wherever an earlier caller left the
            ' cursor.
            .MoveFirst()
            ' A linear scan that ends either at EOF or at the first match. The cursor advances
            ' only on a miss, and a match leaves the sub, so each pass moves on or finishes.
            Do While Not .EOF

                ' The first matching row wins, and later duplicates are never read. For example,
                ' with Language values X, Y, Y in that order and an m_FileExt of Y, the second row
                ' is used and the third is ignored.
                If .Fields("Language").Value = m_FileExt Then
                    ' Column names mirror control names: Form holds the caption and each LabelN
                    ' column feeds the label with the same number. Adding a label therefore means
                    ' adding both a column and a line here.
                    Me.Text = .Fields("Form").Value
                    Me.Label1.Text = .Fields("Label1").Value
                    Me.Label2.Text = .Fields("Label2").Value
                    Me.Label3.Text = .Fields("Label3").Value
                    Me.Label4.Text = .Fields("Label4").Value
                    Me.Label5.Text = .Fields("Label5").Value
                    Me.Label6.Text = .Fields("Label6").Value
                    Me.Label7.Text = .Fields("Label7").Value
                    Me.Label8.Text = .Fields("Label8").Value
                    Me.Label9.Text = .Fields("Label9").Value
                    Me.Label10.Text = .Fields("Label10").Value
                    Me.Label11.Text = .Fields("Label11").Value
                    Me.Label12.Text = .Fields("Label12").Value
                    Me.Label13.Text = .Fields("Label13").Value
                    Me.Label14.Text = .Fields("Label14").Value
                    Me.Label15.Text = .Fields("Label15").Value
                    Me.Label16.Text = .Fields("Label16").Value
                    Me.Label17.Text = .Fields("Label17").Value
                    Me.Label18.Text = .Fields("Label18").Value
                    Me.Label19.Text = .Fields("Label19").Value
                    Me.Label20.Text = .Fields("Label20").Value
                    Me.Label21.Text = .Fields("Label21").Value
                    Me.Label22.Text = .Fields("Label22").Value
                    Me.Label23.Text = .Fields("Label23").Value
                    Me.Label24.Text = .Fields("Label24").Value
                    Me.Label25.Text = .Fields("Label25").Value
                    Me.Label26.Text = .Fields("Label26").Value
                    Me.Label27.Text = .Fields("Label27").Value
                    Me.Label28.Text = .Fields("Label28").Value
                    Me.Label29.Text = .Fields("Label29").Value
                    Me.Label30.Text = .Fields("Label30").Value
                    Me.Label31.Text = .Fields("Label31").Value
                    Me.Label32.Text = .Fields("Label32").Value
                    Me.Label33.Text = .Fields("Label33").Value
                    Me.Label34.Text = .Fields("Label34").Value
                    Me.Label35.Text = .Fields("Label35").Value
                    Me.Label36.Text = .Fields("Label36").Value
                    Me.Label37.Text = .Fields("Label37").Value
                    Me.Label38.Text = .Fields("Label38").Value
                    Me.Label39.Text = .Fields("Label39").Value
                    Me.Label40.Text = .Fields("Label40").Value
                    Me.Label41.Text = .Fields("Label41").Value
                    Me.Label42.Text = .Fields("Label42").Value
                    Me.Label43.Text = .Fields("Label43").Value
                    Me.Label44.Text = .Fields("Label44").Value
                    Me.Label45.Text = .Fields("Label45").Value
                    Me.Label46.Text = .Fields("Label46").Value
                    Me.Label47.Text = .Fields("Label47").Value
                    Me.Label48.Text = .Fields("Label48").Value
                    Me.Label49.Text = .Fields("Label49").Value
                    Me.Label50.Text = .Fields("Label50").Value
                    Me.Label51.Text = .Fields("Label51").Value
                    Me.Label52.Text = .Fields("Label52").Value
                    Me.Label53.Text = .Fields("Label53").Value
                    Me.Label54.Text = .Fields("Label54").Value
                    Me.Label55.Text = .Fields("Label55").Value
                    Me.Label56.Text = .Fields("Label56").Value
                    Me.Label57.Text = .Fields("Label57").Value
                    Me.Label58.Text = .Fields("Label58").Value
                    Me.Label59.Text = .Fields("Label59").Value
                    Me.Label60.Text = .Fields("Label60").Value
                    Me.Label61.Text = .Fields("Label61").Value
                    Me.Label62.Text = .Fields("Label62").Value
                    Me.Label63.Text = .Fields("Label63").Value
                    Me.Label64.Text = .Fields("Label64").Value
                    Me.Label65.Text = .Fields("Label65").Value
                    Me.Label66.Text = .Fields("Label66").Value
                    Me.Label67.Text = .Fields("Label67").Value
                    Me.Label68.Text = .Fields("Label68").Value
                    Me.Label69.Text = .Fields("Label69").Value
                    Me.Label70.Text = .Fields("Label70").Value
                    Me.Label71.Text = .Fields("Label71").Value
                    Me.Label72.Text = .Fields("Label72").Value
                    Me.Label73.Text = .Fields("Label73").Value
                    Me.Label74.Text = .Fields("Label74").Value
                    Me.Label75.Text = .Fields("Label75").Value
                    Me.Label76.Text = .Fields("Label76").Value
                    Me.Label77.Text = .Fields("Label77").Value
                    Me.Label78.Text = .Fields("Label78").Value
                    Me.Label79.Text = .Fields("Label79").Value
                    Me.Label80.Text = .Fields("Label80").Value
                    Me.Label81.Text = .Fields("Label81").Value
                    Me.Label82.Text = .Fields("Label82").Value
                    Me.Label83.Text = .Fields("Label83").Value
                    Me.Label84.Text = .Fields("Label84").Value
                    Me.Label85.Text = .Fields("Label85").Value
                    Me.Label86.Text = .Fields("Label86").Value
                    Me.Label87.Text = .Fields("Label87").Value
                    Me.Label88.Text = .Fields("Label88").Value
                    Me.Label89.Text = .Fields("Label89").Value
                    Me.Label90.Text = .Fields("Label90").Value
                    Me.Label91.Text = .Fields("Label91").Value
                    Me.Label92.Text = .Fields("Label92").Value
                    Me.Label93.Text = .Fields("Label93").Value
                    Me.Label94.Text = .Fields("Label94").Value
                    Me.Label95.Text = .Fields("Label95").Value
                    Me.Label96.Text = .Fields("Label96").Value
                    Me.Label97.Text = .Fields("Label97").Value
                    Me.Label98.Text = .Fields("Label98").Value
                    Me.Label99.Text = .Fields("Label99").Value
                    Me.Label100.Text = .Fields("Label100").Value
                    Me.Label101.Text = .Fields("Label101").Value
                    Me.Label102.Text = .Fields("Label102").Value
                    Me.Label103.Text = .Fields("Label103").Value
                    Me.Label104.Text = .Fields("Label104").Value
                    Me.Label105.Text = .Fields("Label105").Value
                    Me.Label106.Text = .Fields("Label106").Value
                    Me.Label107.Text = .Fields("Label107").Value
                    Me.Label108.Text = .Fields("Label108").Value
                    Me.Label109.Text = .Fields("Label109").Value
                    Me.Label110.Text = .Fields("Label110").Value
                    Me.Label111.Text = .Fields("Label111").Value
                    Me.Label112.Text = .Fields("Label112").Value
                    Me.Label113.Text = .Fields("Label113").Value

                    ' These run only after a match, while the cursor still sits on the matched
                    ' row.
                    ReadCompText()
                    ReadGridText()

                    ' Leaving here skips the fallback call at the end, so that call runs only when
                    ' no row matched.
                    Exit Sub
                Else
                    ' Advancing only on a miss is what keeps the cursor on the matching row for
                    ' the calls above.
                    .MoveNext()
                End If

            Loop

        End With

        ' Reached only when the scan hits EOF without a match, including the empty-recordset case.
        ' The labels then keep whatever text they already had.
        MakeNewRecordset(rsLanguage, "English", m_FileExt)
    End Sub

End Class
