Partial Class DSApiSD
End Class
