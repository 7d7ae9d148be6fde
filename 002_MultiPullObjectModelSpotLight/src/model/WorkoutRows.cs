using System;
using System.Collections.Generic;
using System.Linq;

namespace MultiPullObjectModelSpotLight.model
{
    /// <summary>
    /// The squad on a field: six shooter rows (riga 1 to 6, made here), the squad and the next
    /// four squads, and the display switches.
    /// </summary>
    [Serializable]
    public class WorkoutRows
    {
        public List<WorkoutRow> _rows { get; set; }
        public string _squadra { get; set; }
        public string _squadra1 { get; set; }
        public string _squadra2 { get; set; }
        public string _squadra3 { get; set; }
        public string _squadra4 { get; set; }
        public int _fill_target { get; set; }
        public string _switch_final { get; set; }

        public WorkoutRows()
        {
            _rows = Enumerable.Range(1, 6).Select(r => new WorkoutRow { _riga = r }).ToList();
        }
    }

    /// <summary>
    /// One shooter's row: bib, nation, name, blink, total and the target string.
    /// </summary>
    [Serializable]
    public class WorkoutRow
    {
        public int _riga { get; set; }
        public string _bib { get; set; }
        public string _naz { get; set; }
        public string _nome { get; set; }
        public int _blink { get; set; }
        public int _tot { get; set; }
        public string _stringa_piattelli { get; set; }
    }
}
