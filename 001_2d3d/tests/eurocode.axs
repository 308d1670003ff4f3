{ "NationalDesignCode": "ndcEuroCode",
  "Nodes": [ { "Name": "N1", "X": 10, "Y": 0, "Z": 0 }, { "Name": "N2", "X": 12, "Y": 0, "Z": 0 } ],
  "Lines": [ { "Name": "Beam", "Node1": 1, "Node2": 2 } ] }
