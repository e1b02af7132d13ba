// Stand-in for the session ActiveX control, which can't be had here: the window on its screen.
namespace WSESSIONStub
{
    using System;
    using System.Runtime.CompilerServices;

    /// <summary>
    /// The AutoWindow that Session.Window returns. Rectangle arguments come as VARIANTs; the
    /// layout, format and page arguments are accepted and play no part on this one-page screen.
    /// </summary>
    public class AutoWindow : WSESSIONLib.AutoWindow
    {
        private readonly Screen screen;

        internal AutoWindow(Screen screen)
        {
            this.screen = screen;
        }

        /// <summary>
        /// The text of a rectangle under the name Text, which Visual Basic binds at run time when
        /// it reads Window.Text(...).
        /// </summary>
        [IndexerName("Text")]
        public string this[object Left, object Top, object Right, object Bottom, object Layout, object Format, object StartPage, object EndPage]
        {
            get { return screen.Text(Convert.ToInt32(Left), Convert.ToInt32(Top), Convert.ToInt32(Right), Convert.ToInt32(Bottom)); }
        }

        string WSESSIONLib.IAutoWindow.get_Text(object Left, object Top, object Right, object Bottom, object Layout, object Format, object StartPage, object EndPage)
        {
            return this[Left, Top, Right, Bottom, Layout, Format, StartPage, EndPage];
        }

        public string get__Text(object Left, object Top, object Right, object Bottom, object Layout, object Format, object StartPage, object EndPage)
        {
            return this[Left, Top, Right, Bottom, Layout, Format, StartPage, EndPage];
        }

        public void DisplayText(string Text)
        {
            screen.Write(Text);
        }

        public void MoveCaret(int Column, int Row)
        {
            screen.MoveCaret(Column, Row);
        }

        // What the stand-in can't do: no words, attributes, mouse, areas or display commands.
        public string get_Word(object Left, object Top, object Options, object Delimiter, object Page)
        {
            return null;
        }

        public object get_Attributes(int Type, object Left, object Top, object Right, object Bottom, object Layout, object StartPage, object EndPage)
        {
            return null;
        }

        public int get_Attribute(int Type, object Left, object Top, object Page)
        {
            throw new NotSupportedException();
        }

        public void DisplayAttribute(int Type, int Attribute)
        {
            throw new NotSupportedException();
        }

        public int get_MousePosition(short Parameter)
        {
            throw new NotSupportedException();
        }

        public object DisplayArea(int Left, int Top, int Right, int Bottom)
        {
            return null;
        }

        public bool DisplayCommand(object Name, object Param1, object Param2)
        {
            return false;
        }
    }
}
