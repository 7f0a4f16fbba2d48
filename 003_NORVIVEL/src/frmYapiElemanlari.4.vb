Partial Public Class frmYapiElemanlari

    ''' <summary>
    ''' Fills cmbChildEleman with the elements of the chosen type; item 0 is a new one.
    ''' </summary>
    Private Sub childCombo()
        Throw New NotImplementedException()
    End Sub

    ''' <summary>
    ''' U = 1 / (Rsi + sum of d / lambda + Rse) of the layers, into tbUDegeri.
    ''' </summary>
    Private Sub calcU_Degeri()
        Throw New NotImplementedException()
    End Sub

    ''' <summary>
    ''' Draws the section of the layers into PictureBox2.
    ''' </summary>
    Private Sub drawImage()
        Throw New NotImplementedException()
    End Sub

    ''' <summary>
    ''' Saves the element as btnYogusma does; returns whether it saved.
    ''' </summary>
    Private Function kaydet() As Boolean
        Throw New NotImplementedException()
    End Function

    Private Sub yapiElemaniInsert()
        Throw New NotImplementedException()
    End Sub

    Private Sub yapiElemaniUpdate()
        Throw New NotImplementedException()
    End Sub

    Private Sub yapiElemaniBilesenDelete()
        Throw New NotImplementedException()
    End Sub

End Class
