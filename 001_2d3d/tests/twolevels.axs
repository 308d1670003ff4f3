{ "Nodes": [ { "Name": "N1", "X": 0, "Y": 0, "Z": 0 }, { "Name": "N2", "X": 0, "Y": 0, "Z": 2.5 } ],
  "Lines": [ { "Name": "Ramp", "Node1": 1, "Node2": 2 } ] }
