-- What test.sh adds to the fresh database for the tests: a bed whose number holds a quote and markup.
INSERT INTO BED VALUES ('BD9901', 'O''<B>-1', 'NS01');
