Partial Class dsSpxx
End Class
