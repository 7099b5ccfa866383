Partial Class DSPrs

End Class
