// Stand-in for the session ActiveX control, which can't be had here: the session's screen.
namespace WSESSIONStub
{
    using System.Collections.Generic;
    using System.Linq;

    /// <summary>
    /// A screen of 80 columns by 24 rows with a cursor. Text is written at the cursor, wrapping at
    /// the right edge and scrolling at the bottom; CR moves to column 0, LF to the next row. Every
    /// text written also reaches the data watches.
    /// </summary>
    internal class Screen
    {
        internal const int Columns = 80;
        internal const int Rows = 24;

        internal readonly List<DataWatch> Watches = new List<DataWatch>();

        private readonly List<char[]> rows = Enumerable.Range(0, Rows).Select(r => Blank()).ToList();
        private int column;
        private int row;

        internal void Write(string text)
        {
            foreach (char c in text)
            {
                if (c == '\r')
                {
                    column = 0;
                }
                else if (c == '\n')
                {
                    NextRow();
                }
                else
                {
                    if (column == Columns)
                    {
                        column = 0;
                        NextRow();
                    }
                    rows[row][column++] = c;
                }
            }
            foreach (DataWatch watch in Watches)
            {
                watch.Receive(text);
            }
        }

        /// <summary>
        /// The text of a rectangle, its edges included, rows joined by CR LF.
        /// </summary>
        internal string Text(int left, int top, int right, int bottom)
        {
            return string.Join("\r\n", rows.Skip(top).Take(bottom - top + 1).Select(r => new string(r, left, right - left + 1)));
        }

        internal void MoveCaret(int column, int row)
        {
            this.column = column;
            this.row = row;
        }

        private void NextRow()
        {
            if (row < Rows - 1)
            {
                row++;
            }
            else
            {
                rows.RemoveAt(0);
                rows.Add(Blank());
            }
        }

        private static char[] Blank()
        {
            return Enumerable.Repeat(' ', Columns).ToArray();
        }
    }
}
