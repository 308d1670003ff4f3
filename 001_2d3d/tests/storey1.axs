{ "ProgramLanguage": "lngEnglish",
  "Nodes": [ { "Name": "N1", "X": 0, "Y": 0, "Z": 0 }, { "Name": "N2", "X": 6, "Y": 0, "Z": 0 },
             { "Name": "N3", "X": 6, "Y": 4, "Z": 0 }, { "Name": "N4", "X": 0, "Y": 4, "Z": 0 } ],
  "Lines": [ { "Name": "L1", "Node1": 1, "Node2": 2 }, { "Name": "L2", "Node1": 2, "Node2": 3 },
             { "Name": "L3", "Node1": 3, "Node2": 4 }, { "Name": "L4", "Node1": 4, "Node2": 1 } ],
  "Domains": [ { "Name": "Floor slab", "Lines": [1, 2, 3, 4], "Material": 1, "Thickness": 0.2 } ],
  "Materials": [ { "Name": "C25/30" } ],
  "CrossSections": [ { "Name": "R 30x30" } ],
  "LineSupports": [
    { "Name": "Wall below", "Line": 1, "Domain": 1, "Stiffness": { "Bottom": { "WallThickness": 0.25,
      "CalcParams": { "MaterialId": 1, "Height": 3, "EndReleaseXTop": "lbTrue", "EndReleaseXBottom": "lbFalse" } } } },
    { "Name": "Plain line support", "Line": 3, "Domain": 1 } ],
  "NodalSupports": [
    { "Name": "Column below", "Node": 3, "Stiffness": { "Bottom": { "CrossSectionID": 1, "EndReleaseYTop": "lbTrue", "EndReleaseYBottom": "lbFalse",
      "CalcParams": { "MaterialId": 1, "Height": 3, "EndReleaseXTop": "lbFalse", "EndReleaseXBottom": "lbTrue" } } } },
    { "Name": "Plain point support", "Node": 4 } ] }
