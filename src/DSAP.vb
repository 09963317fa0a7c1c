Partial Class DSAP
End Class
