' Copies chosen files into place, scaling images and logos to fit a bounding box, then renames
' each copy to a timestamp name. CopyNonImage, CopyImage and CopyLogo each write the file at
' destinationFile and then call RenameImage, which renames it in place and hands the new name back
' through the ByRef xNewName. The file must exist before that call, so the order cannot change.
' The image methods report failures through the shared xFunctionName and xValue fields, set just
' before Main.UpdateStatusLog reads them.
Partial Public Class AddContent
  Inherits Form

  ''' <summary>
  ''' Copies the bytes unchanged, with no resizing.
  ''' </summary>
  Private Sub CopyNonImage(ByVal sourceFile As String, ByVal destinationFile As String, ByRef xNewName As String)
    Try
      ' File.Copy is called without overwrite, so it throws if destinationFile already exists. The
      ' rename is then skipped.
      IO.File.Copy(sourceFile, destinationFile)
      RenameImage(destinationFile, xNewName)
    Catch ex As Exception
      ' Failures here reach only the console, not the status log that the image methods use.
      Console.WriteLine(ex.Message)
    End Try
  End Sub

  ''' <summary>
  ''' Redraws the source into a new bitmap sized to fit within xImageWidth by xImageHeight while
  ''' keeping the source's aspect ratio.
  ''' </summary>
  Private Sub CopyImage(ByVal xImageHeight As Integer, ByVal xImageWidth As Integer, ByVal sourceFile As String, ByVal destinationFile As String, ByRef xNewName As String)
    Try
      Dim graphicImage As Graphics
      Dim objImage As New Bitmap(sourceFile)
      Dim bmp As Bitmap
      Dim sngRatio As Decimal = 0
      Dim blnIsPortrait As Boolean = False
      Dim blnIsLandscape As Boolean = False
      Dim intHeight As Integer = 0
      Dim intWidth As Integer = 0
      Dim intImageHeight As Integer = 0
      Dim intImageWidth As Integer = 0

      intImageWidth = objImage.Width
      intImageHeight = objImage.Height
      ' Orientation comes from the box, not the image. The two tests exclude each other, and
      ' CBool(1 And Not False) is True, so exactly one flag is set.
      If xImageWidth >= xImageHeight Then
        blnIsLandscape = CBool((1 And Not blnIsPortrait))
      End If
      If xImageWidth < xImageHeight Then
        blnIsPortrait = CBool((1 And Not blnIsLandscape))
      End If
      ' Fit to the box width first, then shrink to the box height if the result is too tall.
      ' Example: an 800x600 source in a 300x200 box gives 300x225. That is over 200, so the ratio
      ' becomes 300/225, the height becomes 200 and the width becomes 266.67, which is stored as
      ' 267.
      If blnIsLandscape Then
        sngRatio = intImageHeight / intImageWidth
        intWidth = xImageWidth
        ' Assigning a Decimal to an Integer rounds to the nearest whole number, with halves going
        ' to the even number.
        intHeight = CDec((xImageWidth) * sngRatio)
        If intHeight > xImageHeight Then
          sngRatio = intWidth / intHeight
          intHeight = xImageHeight
          intWidth = CDec((intHeight) * sngRatio)
        End If
      End If

      ' Mirror of the landscape case. Example: a 600x300 source in a 100x200 box gives a height of
      ' 200 and a width of 400. That is over 100, so the ratio becomes 0.5 and the result is
      ' 100x50.
      If blnIsPortrait Then
        sngRatio = intImageWidth / intImageHeight
        intHeight = xImageHeight
        intWidth = CDec((xImageHeight) * sngRatio)
        If intWidth > xImageWidth Then
          sngRatio = intHeight / intWidth
          intWidth = xImageWidth
          intHeight = CDec((intWidth) * sngRatio)
        End If
      End If

      ' A zero or negative box dimension makes this constructor throw, which lands in the Catch
      ' below.
      bmp = New Bitmap(intWidth, intHeight, Imaging.PixelFormat.Format24bppRgb)
      graphicImage = Graphics.FromImage(bmp)
      graphicImage.InterpolationMode = Drawing2D.InterpolationMode.HighQualityBicubic
      graphicImage.DrawImage(objImage, 0, 0, bmp.Width, bmp.Height)
      ' No format is given, so the file is written as PNG whatever extension destinationFile has.
      ' The native image writer takes the path as given; GetFullPath puts it in the system's own form.
      bmp.Save(IO.Path.GetFullPath(destinationFile))
      ' Any exception from RenameImage is also caught here, leaving the saved file under its
      ' original name.
      RenameImage(destinationFile, xNewName)
    Catch ex As Exception
      xFunctionName = "AC_CopyImage"
      xValue = "Error: " & ex.Message
      Main.UpdateStatusLog(xFunctionName, xValue)
      Console.WriteLine(ex.Message)
    End Try
  End Sub

  ''' <summary>
  ''' Same fit-to-box scaling and save as CopyImage, but bounded by the logo dimensions and logged
  ''' under its own function name.
  ''' </summary>
  Private Sub CopyLogo(ByVal xLogoHeight As Integer, ByVal xLogoWidth As Integer, ByVal sourceFile As String, ByVal destinationFile As String, ByRef xNewName As String)
    Try
      Dim graphicImage As Graphics
      Dim objImage As New Bitmap(sourceFile)
      Dim bmp As Bitmap
      Dim sngRatio As Decimal = 0
      Dim blnIsPortrait As Boolean = False
      Dim blnIsLandscape As Boolean = False
      Dim intHeight As Integer = 0
      Dim intWidth As Integer = 0
      Dim intImageHeight As Integer = 0
      Dim intImageWidth As Integer = 0

      intImageWidth = objImage.Width
      intImageHeight = objImage.Height
      If xLogoWidth >= xLogoHeight Then
        blnIsLandscape = CBool((1 And Not blnIsPortrait))
      End If
      If xLogoWidth < xLogoHeight Then
        blnIsPortrait = CBool((1 And Not blnIsLandscape))
      End If
      If blnIsLandscape Then
        sngRatio = intImageHeight / intImageWidth
        intWidth = xLogoWidth
        intHeight = CDec((xLogoWidth) * sngRatio)
        If intHeight > xLogoHeight Then
          sngRatio = intWidth / intHeight
          intHeight = xLogoHeight
          intWidth = CDec((intHeight) * sngRatio)
        End If
      End If

      If blnIsPortrait Then
        sngRatio = intImageWidth / intImageHeight
        intHeight = xLogoHeight
        intWidth = CDec((xLogoHeight) * sngRatio)
        If intWidth > xLogoWidth Then
          sngRatio = intHeight / intWidth
          intWidth = xLogoWidth
          intHeight = CDec((intWidth) * sngRatio)
        End If
      End If

      bmp = New Bitmap(intWidth, intHeight, Imaging.PixelFormat.Format24bppRgb)
      graphicImage = Graphics.FromImage(bmp)
      graphicImage.InterpolationMode = Drawing2D.InterpolationMode.HighQualityBicubic
      graphicImage.DrawImage(objImage, 0, 0, bmp.Width, bmp.Height)
      bmp.Save(IO.Path.GetFullPath(destinationFile))
      RenameImage(destinationFile, xNewName)
    Catch ex As Exception
      xFunctionName = "AC_CopyLogo"
      xValue = "Error: " & ex.Message
      Main.UpdateStatusLog(xFunctionName, xValue)
      Console.WriteLine(ex.Message)
    End Try
  End Sub

  ''' <summary>
  ''' Builds a timestamp in the form month, day, year, hour, minute, second, millisecond, padding
  ''' each field to a fixed width. It then renames destinationFile to that stamp plus an extension
  ''' chosen from its suffix.
  ''' </summary>
  Private Sub RenameImage(ByVal destinationFile As String, ByRef xNewName As String)
    Dim xDate As String
    Dim xDay As String
    Dim xHour As String
    Dim xMonth As String
    Dim xMillisecond As String
    Dim xMinute As String
    Dim xSecond As String
    Dim xYear As String
    Dim xTime As String

    xMonth = Now.Month
    If Len(xMonth) < 2 Then
      xMonth = "0" & xMonth
    End If

    xDay = Now.Day
    If Len(xDay) < 2 Then
      xDay = "0" & xDay
    End If

    xYear = Now.Year
    xDate = xMonth & xDay & xYear

    xHour = Now.Hour
    If Len(xHour) < 2 Then
      xHour = "0" & xHour
    End If

    xMinute = Now.Minute
    If Len(xMinute) < 2 Then
      xMinute = "0" & xMinute
    End If

    xSecond = Now.Second
    If Len(xSecond) < 2 Then
      xSecond = "0" & xSecond
    End If

    xMillisecond = Now.Millisecond
    ' Milliseconds are padded to three digits: 5 becomes 05 and then 005, and 45 becomes 045.
    If Len(xMillisecond) = 1 Then
      xMillisecond = "0" & xMillisecond
    End If
    If Len(xMillisecond) = 2 Then
      xMillisecond = "0" & xMillisecond
    End If

    xTime = xMonth & xDay & xYear & xHour & xMinute & xSecond & xMillisecond

    ' Suffixes are compared in upper case, so any letter case matches. .jpeg maps to .jpg, .BMP
    ' keeps upper case, and an unlisted suffix leaves xNewName as the caller passed it.
    If UCase(Microsoft.VisualBasic.Right(destinationFile, 4)) = ".SWF" Then
      xNewName = xTime & ".swf"
    End If

    If UCase(Microsoft.VisualBasic.Right(destinationFile, 4)) = ".WMV" Then
      xNewName = xTime & ".wmv"
    End If

    If UCase(Microsoft.VisualBasic.Right(destinationFile, 4)) = ".AVI" Then
      xNewName = xTime & ".avi"
    End If

    If UCase(Microsoft.VisualBasic.Right(destinationFile, 4)) = ".MPG" Then
      xNewName = xTime & ".mpg"
    End If

    If UCase(Microsoft.VisualBasic.Right(destinationFile, 5)) = ".MPEG" Then
      xNewName = xTime & ".mpeg"
    End If

    If UCase(Microsoft.VisualBasic.Right(destinationFile, 4)) = ".GIF" Then
      xNewName = xTime & ".gif"
    End If

    If UCase(Microsoft.VisualBasic.Right(destinationFile, 4)) = ".JPG" Then
      xNewName = xTime & ".jpg"
    End If

    If UCase(Microsoft.VisualBasic.Right(destinationFile, 4)) = ".PNG" Then
      xNewName = xTime & ".png"
    End If

    If UCase(Microsoft.VisualBasic.Right(destinationFile, 4)) = ".BMP" Then
      xNewName = xTime & ".BMP"
    End If

    If UCase(Microsoft.VisualBasic.Right(destinationFile, 5)) = ".JPEG" Then
      xNewName = xTime & ".jpg"
    End If

    If UCase(Microsoft.VisualBasic.Right(destinationFile, 4)) = ".MP3" Then
      xNewName = xTime & ".mp3"
    End If

    If UCase(Microsoft.VisualBasic.Right(destinationFile, 4)) = ".WAV" Then
      xNewName = xTime & ".wav"
    End If

    If UCase(Microsoft.VisualBasic.Right(destinationFile, 4)) = ".WMA" Then
      xNewName = xTime & ".wma"
    End If

    ' RenameFile takes only a new file name, not a path, so the file stays in its folder. This
    ' method has no Try, so a failure here is handled by the caller's Catch.
    My.Computer.FileSystem.RenameFile(destinationFile, xNewName)
  End Sub

End Class
