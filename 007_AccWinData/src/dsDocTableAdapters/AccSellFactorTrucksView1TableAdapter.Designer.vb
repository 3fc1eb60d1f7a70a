Namespace dsDocTableAdapters

    Friend Class AccSellFactorTrucksView1TableAdapter

    End Class

End Namespace
