' Reads all memorized records and, where HowOften reads "Every N" followed by Day, Week or Month
' (singular or plural), moves StartDate in the returned table one interval ahead. The changes stay
' in the table. StoreReminderDate writes a table's rows back through MemorizeDAL.Save.
Imports BELMEVEL.DAL
Imports System

Public Class ReminderDate
	Public Function GetMemorizedData() As DataTable
        Dim dt As New DataTable
        Dim m1 As New MemorizeDAL
        dt = m1.GetData

        If dt.Rows.Count > 0 Then

            Dim i As Double = 0
			For Each row As DataRow In dt.Rows
				Dim str As String = row.Item("HowOften").ToString()
				Dim rdStr() As String
				rdStr = str.Split(" "c)

				Dim nt As Date
				Log.Info("Memorize ID: " & row.Item("ID").ToString)

				' Text starting with Every needs a count and a unit after it. Any other text
				' leaves StartDate unchanged.
				If rdStr(0) = "Every" Then

					If rdStr(2) = "Day" OrElse rdStr(2) = "Days" Then
						' i ends at N and one day is taken off, so 10 Mar with "Every 3 Days"
						' becomes 12 Mar.
						nt = CDate(row.Item("StartDate").ToString).AddDays(CDbl(rdStr(1)))

						Log.Info("Day")
						i = 0
						While CDate(row.Item("StartDate").ToString).AddDays(i) < nt
							i += 1
						End While

						row.Item("StartDate") = CDate(row.Item("StartDate").ToString).AddDays(i - 1)


					ElseIf rdStr(2) = "Week" OrElse rdStr(2) = "Weeks" Then
						' Steps day by day up to nt, then backs off one day, so 1 Mar with "Every
						' 2 Weeks" stores 14 Mar.
						nt = CDate(row.Item("StartDate").ToString).AddDays(CDbl(rdStr(1)) * 7)

						Log.Info("Week")
                        Dim sd As Date = row.Item("StartDate").ToString
                        i = 0
                        While sd.Date < nt.Date
                            i += 1
                            sd = sd.AddDays(1)
                        End While
                        Log.Info("New Date: " & CDate(row.Item("StartDate").ToString()).AddDays(i - 1).ToString)
                        row.Item("StartDate") = sd.AddDays(-1)


					ElseIf rdStr(2) = "Month" OrElse rdStr(2) = "Months" Then
						' AddMonths sets the target, so the day count varies by month. A start of
						' 15 Jan with "Every 1 Month" gives 15 Feb.
						nt = CDate(row.Item("StartDate").ToString).AddMonths(CDbl(rdStr(1)))
						Log.Info("Month")
						i = 0
						While CDate(row.Item("StartDate").ToString).AddDays(i).Date < nt.Date
							i += 1
                        End While
                        Log.Info("New Date: " & CDate(row.Item("StartDate").ToString()).AddDays(i).ToString)
                        ' No day is taken off here, so the stored date is nt's own date. AddMonths
                        ' clamps to month end, so 31 Jan plus one month gives the last day of
                        ' February.
                        row.Item("StartDate") = CDate(row.Item("StartDate").ToString).AddDays(i)
					End If
				End If
			Next
		End If


		Return dt

	End Function

    Private Sub StoreReminderDate(ByVal dt As DataTable)
		Dim m1 As New MemorizeDAL
		For Each row As DataRow In dt.Rows
			m1.Save(row.Item("ID"), row.Item("DocumentName"), CBool(row.Item("RemindMe")), row.Item("HowOften"), row.Item("StartDate"))
		Next
    End Sub

End Class
