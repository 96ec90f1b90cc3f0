/*
 * Moves a touch-steered sprite around a fixed circle of radius 120 centred at (222.5, 642.5). Each
 * Update reads touch input through Rotate unless Level.CollsionDetected is set, in which case it
 * clears both press flags instead. A held right or left half then lowers or raises the angle by
 * GameSettings.playerSpeed degrees and places the sprite on the circle, before direction is added
 * and the base update runs.
 */
using Microsoft.Xna.Framework;
using Microsoft.Xna.Framework.Graphics;
using Microsoft.Xna.Framework.Input.Touch;
using System;
using System.Linq;

namespace Duet
{
    class UserControlledSprite : Sprite
    {
        Vector2 rotate = Vector2.Zero;
        /// <summary>
        /// Degrees. At 90.05, placement gives roughly (342, 642), just right of the centre.
        /// </summary>
        float angle = 90.05f;
        bool rightpressed, leftpressed;

        public override Vector2 direction
        {
            get
            {
                Vector2 controlledDirection = Vector2.Zero;
                // With rotate left at Vector2.Zero, direction stays zero, so the offset added in
                // Update has no effect.
                controlledDirection += rotate * 5f;
                return controlledDirection;
            }
        }

        public float getAngle()
        {
            return angle;
        }

        public void setAngle(float ang)
        {
            angle = ang;
        }
        public UserControlledSprite(Texture2D textureImage, Vector2 position, Point frameSize, int collisionOffset, Point currentFrame,Point sheetSize, Vector2 speed)
            : base(textureImage, position, frameSize, collisionOffset, currentFrame, sheetSize, speed)
        { }

        public UserControlledSprite(Texture2D textureImage, Vector2 position, Point frameSize, int collisionOffset, Point currentFrame, Point sheetSize, Vector2 speed, int millisecondsPerFrame)
            : base(textureImage, position, frameSize, collisionOffset, currentFrame, sheetSize, speed, millisecondsPerFrame)
        { }

        public override void Update(GameTime gameTime, Rectangle clientBounds)
        {
            // While a collision is flagged, touches are not read and both flags stay false, so the
            // sprite keeps its position.
            if (Level.CollsionDetected)
            {
                rightpressed = false;
                leftpressed = false;
            }
            else
            {
                Rotate();
            }
            if (rightpressed)
            {
                float r = 120;
                // Holding the right side lowers the angle; the left side raises it.
                angle -= GameSettings.playerSpeed;
                // Sine drives x and cosine drives y, so angle 0 gives (222, 762), straight below
                // the centre; the cast truncates toward zero.
                double x = 222.5+r*Math.Sin(angle*Math.PI/180);
                double y = 642.5+r*Math.Cos(angle*Math.PI/180);
                position = new Vector2((int)x,(int)y);
               
            }
            if (leftpressed)
            {
                float r = 120;
                angle += GameSettings.playerSpeed;
                double x = 222.5 + r * Math.Sin(angle * Math.PI / 180);
                double y = 642.5 + r * Math.Cos(angle * Math.PI / 180);
                position = new Vector2((int)x, (int)y);
            }
            position += direction;
            base.Update(gameTime, clientBounds);
            
        }
        public bool getRightPressed()
        {
            return rightpressed;
        }
        public bool getLeftPressed()
        {
            return leftpressed;
        }
      
        public void Rotate()
        {
            TouchCollection collection = TouchPanel.GetState();

            foreach (TouchLocation location in collection)
            {
                // A press is reported only on first contact, so the flags latch and stay set
                // between frames until a release.
                if (location.State == TouchLocationState.Pressed)
                {
                    Rectangle p = Right();
                    if (p.Contains(new Point((int)location.Position.X, (int)location.Position.Y)))
                    {
                        rightpressed = true;
                    }
                    Rectangle lp = Left();
                    if (lp.Contains(new Point((int)location.Position.X, (int)location.Position.Y)))
                    {
                        leftpressed = true;
                    }
                }
                // Any released touch clears both sides, even one lifted from the other half.
                if (location.State == TouchLocationState.Released)
                {
                    rightpressed = false;
                    leftpressed = false;
                }
            }

            if (rightpressed||leftpressed)
            {
                // An empty touch list also clears held flags, covering a release that was never
                // reported.
                if (collection.Count() == 0)
                {
                    rightpressed = false;
                    leftpressed = false;
                }

            }
        }
        /// <summary>
        /// The right half spans x 240 to 480 and y 100 to 900; Left mirrors it from x 0.
        /// </summary>
        protected Rectangle Right()
        {
            return new Rectangle(240, 100, 240, 800);
        }
        protected Rectangle Left()
        {
            return new Rectangle(0, 100, 240, 800);
        }

    }
}
