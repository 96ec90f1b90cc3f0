/*
 * Holds the state of one playing screen as a drawable game component and loads its assets.
 * LoadContent builds a sprite batch, two fonts, three heart animations, the red and blue dots, the
 * circle background, the pause controls and three sound effects from the game's content manager.
 * Only then does it call loadLevels, so that call runs with every sprite and sound already set.
 * The fields below keep their values from frame to frame. The static ones (current level, level
 * state and collision flag) hold one value for the whole game and are reachable without an
 * instance.
 */
#region Using Statements
using System;
using System.Collections.Generic;
using Microsoft.Xna.Framework;
using Microsoft.Xna.Framework.Audio;
using Microsoft.Xna.Framework.Content;
using Microsoft.Xna.Framework.GamerServices;
using Microsoft.Xna.Framework.Graphics;
using Microsoft.Xna.Framework.Input;
using Microsoft.Xna.Framework.Input.Touch;
using Microsoft.Xna.Framework.Media;
#endregion

namespace Duet
{
    public partial class Level : Microsoft.Xna.Framework.DrawableGameComponent
    {
        #region Variables
        SpriteBatch spriteBatch;
        UserControlledSprite playerRed;
        AutomatedSprite playerBlue;
        bool FirstRun = true;

        AutomatedSprite CircleBG;
        AutomatedSprite PauseBTN;
        AutomatedSprite ContinueBtn;
        AutomatedSprite ExitBtn;
        AutomatedSprite PauseBG;

        AutomatedSprite CurrentHeart;
        AutomatedSprite Heart;
        AutomatedSprite Heart2;
        AutomatedSprite Heart3;
        TouchCollection touchCollection;

        AutomatedSprite PlayerRedExplosion;
        AutomatedSprite PlayerBlueExplosion;
        
        /// <summary>
        /// The blue angle starts at -90 and the red at 90, so the two start 180 apart.
        /// </summary>
        float angle = -90;
        float redangle = 90;

        bool redExplo;
        bool blueExplo;

        int explosionTime = 0;
        bool ExplosionCompleated = false;

        /// <summary>
        /// Static, so one collision flag is shared by every Level instance rather than kept per
        /// object.
        /// </summary>
        public static bool CollsionDetected = false;
        float RotateAngleFailed = 0f;

        bool animationStarted;
        bool animationCompleted;

        int animationDuration = 0;

        ParticleEngine particleEngineRed;
        ParticleEngine particleEngineBlue;

        #region Level (Enum/Var)
        
        #endregion

        /// <summary>
        /// Static like the collision flag, so any code can read or set the level without holding
        /// this component.
        /// </summary>
        public static LevelNumber currentLevel;

        public static LevelState currentLevelState;
        /// <summary>
        /// Starts at Title, so the first comparison against the current state sees a change unless
        /// the level is already in Title.
        /// </summary>
        public LevelState PrvLevelState = LevelState.Title;
        // Back as it was on the previous frame, so that the pause leaves only on a new press.
        ButtonState prvBackState = ButtonState.Released;

        int failedcollisionPause;
        bool isReversing;

        int alpha = 254;

        SpriteFont MessagesFont;
        SpriteFont PauseFont;

        int MessageColorCounter = 0;
        int MoveMessageDown = 0;
        bool MessageInOut = false;
        int MessageGroupTitleColorCounter = 0;
        bool MessageGroupInOut = false;
        bool levelGroupHasTitle = false;

        /// <summary>
        /// Created empty rather than null, so message text can be added to it before any level has
        /// set one.
        /// </summary>
        List<string> Message = new List<string>();
        string MessageGroupTitle = "";
        Color MessageColor = new Color();
        Color MessageGroupTitleColor = new Color();

        RotatedRectangle redDot;
        RotatedRectangle blueDot;

        //Blocks List
        List<AutomatedSprite> LevelBlocksList = new List<AutomatedSprite>();
        /// <summary>
        /// Not initialised here, so it holds 0 until something assigns it.
        /// </summary>
        int LevelBlocksStartingPosition;
        int HeartSpeed = 1;

        SoundEffect Hit;
        SoundEffect Tick;
        bool play = false;
        SoundEffect HeartSE;
        int heartCounter = 0;
        bool changeBG;

        #endregion

        /// <summary>
        /// Only hands the game to the base component; every asset waits for LoadContent.
        /// </summary>
        public Level(Game game)
            :
            base(game)
        {
        }


        //Dont need it!
        public override void Initialize()
        {
            // The base DrawableGameComponent.Initialize is what calls LoadContent, so removing
            // this call would leave every sprite, font and sound null.
            base.Initialize();
        }

        protected override void UnloadContent()
        {
        }


        //Load the staffs!
        protected override void LoadContent()
        {

            // Built here rather than in the constructor because the graphics device is ready once
            // LoadContent runs.
            spriteBatch = new SpriteBatch(base.Game.GraphicsDevice);

            //Fonts!
            MessagesFont = Game.Content.Load<SpriteFont>("Fonts\\Font1");
            PauseFont = Game.Content.Load<SpriteFont>("Fonts\\PauseFont");

            //Heart Sprite
            Heart = new AutomatedSprite(Game.Content.Load<Texture2D>("Images\\Heart\\HeartSheet01"), new Vector2(10, 10),
                new Point(50, 50), 0, new Point(1, 1), new Point(5, 5), Vector2.Zero);

            // The three hearts share position, frame size and the other arguments; they differ
            // only in texture and the last Point.
            Heart2 = new AutomatedSprite(Game.Content.Load<Texture2D>("Images\\Heart\\HeartSheet02"), new Vector2(10, 10),
                new Point(50, 50), 0, new Point(1, 1), new Point(6, 3), Vector2.Zero);

            Heart3 = new AutomatedSprite(Game.Content.Load<Texture2D>("Images\\Heart\\HeartSheet03"), new Vector2(10, 10),
                new Point(50, 50), 0, new Point(1, 1), new Point(6, 2), Vector2.Zero);

            // Holds a reference to one of the three loaded hearts, so the shown heart can be
            // swapped by reassigning it without loading anything again.
            CurrentHeart = Heart;

            //Player Sprite
            playerRed = new UserControlledSprite(
                Game.Content.Load<Texture2D>("Images\\RedDot"),
                new Vector2(342, 642),
                new Point(35, 35),
                0,
                new Point(1, 1),
                new Point(1, 1),
                Vector2.Zero, 0);

            // Blue uses AutomatedSprite while red is a UserControlledSprite built with one extra
            // trailing 0.
            playerBlue = new AutomatedSprite(
                Game.Content.Load<Texture2D>("Images\\BlueDot"),
                new Vector2(102, 647),
                new Point(35, 35),
                0,
                new Point(1, 1),
                new Point(1, 1),
                Vector2.Zero);

            CircleBG = new AutomatedSprite(
                Game.Content.Load<Texture2D>("Images\\CircleBG"),
                new Vector2(118, 538),
                new Point(245, 245),
                0,
                new Point(1, 1),
                new Point(1, 1),
                Vector2.Zero);

            PauseBTN = new AutomatedSprite(
                Game.Content.Load<Texture2D>("Images\\Pause"),
                new Vector2(430, 20),
                new Point(25, 30),
                0,
                new Point(1, 1),
                new Point(1, 1),
                Vector2.Zero);

            ContinueBtn = new AutomatedSprite(
                Game.Content.Load<Texture2D>("Images\\ContinueLevel"),
                new Vector2(330, 900),
                new Point(100, 100),
                0,
                new Point(1, 1),
                new Point(1, 1),
                Vector2.Zero);

            ExitBtn = new AutomatedSprite(
                Game.Content.Load<Texture2D>("Images\\ExitLevel"),
                new Vector2(50, 900),
                new Point(100, 100),
                0,
                new Point(1, 1),
                new Point(1, 1),
                Vector2.Zero);

            // Like playerRed, it passes an extra trailing 0 that the other AutomatedSprite
            // instances here leave out.
            PauseBG = new AutomatedSprite(
                Game.Content.Load<Texture2D>("Images\\PauseBG"),
                new Vector2(0, 0),
                new Point(120, 200),
                0,
                new Point(1, 1),
                new Point(1, 1),
                Vector2.Zero, 0);

            //Sounds/

            Hit = Game.Content.Load<SoundEffect>("Sounds/Hit");
            // The field name Tick loads the asset named Button.
            Tick = Game.Content.Load<SoundEffect>("Sounds/Button");

            HeartSE = Game.Content.Load<SoundEffect>("Sounds/HeartBeat");

            // Runs after every asset above is assigned, so the level setup can use them.
            loadLevels();

            // Called last, after this class's own loading is done.
            base.LoadContent();
        }
    }
}
