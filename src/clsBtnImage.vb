Public Class clsBtnImage
  Implements IComparable

    'There are two main things that determine if we show a button image or not....
    '(1) Has the user been correct on this image before?  If so, the relative probablity that we show this image decreases.
    '(2) The user gets bored with buttons - so if it has been awhile since a button image has been shown we increase the relative probability that we show this image again

    Public ImageFile As String 'gif or bmp file that holds the image
    Public Title As String 'How we identify this image to the user in writing
    Public TimesShown As Integer 'how many times this image has been asked for
    Public TimesSelected As Integer 'how many times Correct or Incorrect

    ''' <summary>
    ''' Orders by TimesSelected, then by TimesShown, both ascending, so sorting puts the least
    ''' chosen images first. obj must be a non-null clsBtnImage, or the cast or the member access
    ''' throws.
    ''' </summary>
    Public Function CompareTo(ByVal obj As Object) As Integer Implements IComparable.CompareTo
        Dim Obj2 As clsBtnImage

        Obj2 = CType(obj, clsBtnImage)

        'first check to see if one has been selected more than another...
        If Obj2.TimesSelected < TimesSelected Then Return (1)
        If Obj2.TimesSelected > TimesSelected Then Return (-1)

        'Then check if one has been shown more than the other
        If Obj2.TimesShown < TimesShown Then Return (1)
        If Obj2.TimesShown > TimesShown Then Return (-1)

        ' Images with equal counts compare equal, so a sort may place them in any order.
        Return (0)
    End Function
End Class
